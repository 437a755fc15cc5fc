' Animates and settles each exchange of a fight between the player and an enemy. The player's and
' the enemy's kokyu and hp bars move one step per tick of wait toward pending costs and damage.
' Once all four have caught up, wait_Tick sets stagger or Air bars, stops Timer, gives back the
' player's commands and detects a knockout. effect_Tick paints both status labels and reads
' Timer.Enabled, ready.Width and BattleEnd to decide whether tugi can be pressed. kaihoT_Tick and
' Touki count down the boosts that wait_Tick and effect_Tick test. tugi_Click either restarts
' Timer or passes the fight's reward to result and closes the form.
Partial Public Class battle

    ''' <summary>
    ''' Runs in four phases on every tick: drain both sides' kokyu and hp by one step, pin kokyu for
    ''' any side under a boost, and then, only when nothing is left to drain, settle the exchange.
    ''' Because the drains move a single unit per tick, the bars appear to shrink over several ticks
    ''' rather than jump.
    ''' </summary>
    Private Sub wait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wait.Tick
        ' The player's kokyu loses one point per tick, and two pixels of width per point, until
        ' SyohiZumi reaches Syohi. For example, Syohi 3 takes three ticks, moving the label 100→97
        ' and the width 200→194. Any boost, or a Syohi of zero or less, snaps SyohiZumi to Syohi
        ' at once, so nothing drains and the settle check further down is not held back.
        If CBoost = False Then
            If KBoost = False Then
                If RBoost = False Then
                    If Syohi > 0 Then
                        If Syohi <> SyohiZumi Then
                            SyohiZumi = SyohiZumi + 1
                            kokyu.Text = Val(kokyu.Text) - 1
                            kokyu.Width = kokyu.Width - 2
                        Else
                            SyohiZumi = Syohi
                        End If
                    Else
                        SyohiZumi = Syohi
                    End If
                Else
                    SyohiZumi = Syohi
                End If
            Else
                SyohiZumi = Syohi
            End If
        Else
            SyohiZumi = Syohi
        End If

        If Damage > 0 Then
            ' Pending damage is clamped to the hp still shown, so the stepping below cannot carry
            ' the label past zero. For example, Damage 40 against hp 25 becomes 25.
            If Damage >= Val(hp.Text) Then
                Damage = Val(hp.Text)
            End If

            ' Whole chunks of Hpwariai come off per tick at 2 px each. The final chunk, smaller
            ' than Hpwariai, takes only the remainder and 1 px, and clears Damage. Example with hp
            ' 100, Damage 25 and Hpwariai 10: hp goes 90, 80, then 75 with Damage 0, and the width
            ' drops by 2, 2, then 1.
            If Damage - Hpwariai >= 0 Then
                Damage = Damage - Hpwariai
                hp.Text = Val(hp.Text) - Hpwariai
                hp.Width = hp.Width - 2
                ' Repeated 2 px steps can overshoot a narrow bar, so the width is floored at zero.
                If hp.Width < 0 Then
                    hp.Width = 0
                End If
            Else
                hp.Text = Val(hp.Text) - Damage
                ' The bar is hidden at zero only on this remainder branch. An hp emptied by an
                ' exact multiple of Hpwariai stays visible here and is hidden by the knockout
                ' block further down.
                If hp.Text <= 0 Then
                    hp.Text = 0
                    hp.Visible = False
                End If
                hp.Width = hp.Width - 1
                Damage = 0
            End If
        End If

        ' Mirror of the player's drain for the enemy, using ESyohi, ESyohiZumi, ekokyu and the
        ' enemy's three boost flags.
        If ECBoost = False Then
            If EKBoost = False Then
                If ERBoost = False Then
                    If ESyohi > 0 Then
                        If ESyohi <> ESyohiZumi Then
                            ESyohiZumi = ESyohiZumi + 1
                            ekokyu.Text = Val(ekokyu.Text) - 1
                            ekokyu.Width = ekokyu.Width - 2
                        Else
                            ESyohiZumi = ESyohi
                        End If
                    Else
                        ESyohiZumi = ESyohi
                    End If
                Else
                    ESyohiZumi = ESyohi
                End If
            Else
                ESyohiZumi = ESyohi
            End If
        Else
            ESyohiZumi = ESyohi
        End If

        ' Same chunked stepping for the enemy's hp, with EHpwariai and ehp. The clamp to the shown
        ' ehp works the same way.
        If EDamage > 0 Then
            If EDamage >= Val(ehp.Text) Then
                EDamage = Val(ehp.Text)
            End If

            If EDamage - EHpwariai >= 0 Then
                EDamage = EDamage - EHpwariai
                ehp.Text = Val(ehp.Text) - EHpwariai
                ehp.Width = ehp.Width - 2
                If ehp.Width < 0 Then
                    ehp.Width = 0
                End If
            Else
                ehp.Text = Val(ehp.Text) - EDamage
                If ehp.Text <= 0 Then
                    ehp.Text = 0
                    ehp.Visible = False
                End If
                ehp.Width = ehp.Width - 1
                EDamage = 0
            End If
        End If

        ' While any of the player's boosts is on, kokyu is pinned at 100 and 200 px on every tick,
        ' and SyohiZumi is matched to Syohi so the boosted side never blocks settling. With no
        ' boost, GoTo S skips the reset.
        If CBoost = False Then
            If KBoost = False Then
                If RBoost = False Then
                    GoTo S
                End If
            End If
        End If
        kokyu.Text = "100"
        kokyu.Width = 200
        SyohiZumi = Syohi
S:

        ' Same pinning for the enemy's kokyu while ECBoost, EKBoost or ERBoost is set. Otherwise
        ' the reset is skipped to S1.
        If ECBoost = False Then
            If EKBoost = False Then
                If ERBoost = False Then
                    GoTo S1
                End If
            End If
        End If
        ekokyu.Text = "100"
        ekokyu.Width = 200
        ESyohiZumi = ESyohi
S1:

        ' Settling needs both kokyu drains finished and both damages at zero. Syohi, ESyohi and
        ' both counters are zeroed inside, so the check passes again on every later idle tick and
        ' this block repeats each tick. The ready.Width = 0 and eready.Width = 0 guards make a
        ' stagger set its bar only while no bar is showing.
        If SyohiZumi = Syohi Then
            If Damage = 0 Then
                If ESyohiZumi = ESyohi Then
                    If EDamage = 0 Then
                        ' A drain larger than the kokyu that was left drives the label negative
                        ' one point at a time. Only the text is floored to zero here; the width is
                        ' not touched.
                        If kokyu.Text < 0 Then
                            kokyu.Text = 0
                        End If
                        If ekokyu.Text < 0 Then
                            ekokyu.Text = 0
                        End If

                        ' The kokyu2, hp2, ekokyu2 and ehp2 controls take the settled widths only
                        ' at this point. They therefore stay at the previous exchange's values
                        ' while the main bars drain.
                        kokyu2.Width = kokyu.Width
                        hp2.Width = hp.Width
                        ekokyu2.Width = ekokyu.Width
                        ehp2.Width = ehp.Width

                        Counter = False
                        ECounter = False

                        ' Zeroing all pending amounts and both counters makes the next exchange
                        ' start fresh. It also keeps the entry test above true until new costs or
                        ' damage are set.
                        Syohi = 0
                        Damage = 0
                        ESyohi = 0
                        EDamage = 0
                        SyohiZumi = 0
                        ESyohiZumi = 0

                        ' At most one player stagger applies per settle, tested in the order
                        ' Swing, SwayMiss, Slip. Each one disables every command button and clears
                        ' the prediction flags. With no bar showing, each also sets a cyan ready
                        ' bar that grows with missing kokyu, and stops Timer. Unlike the other
                        ' two, this branch leaves Back and HumiB as they are.
                        If Swing = True Then
                            jyoko.Enabled = False
                            jtate.Enabled = False
                            jsitotu.Enabled = False
                            kyoko.Enabled = False
                            ktate.Enabled = False
                            ksitotu.Enabled = False
                            jfeiku.Enabled = False
                            kfeiku.Enabled = False
                            humikomi.Enabled = False
                            tobinoki.Enabled = False
                            huse.Enabled = False
                            humikaihi.Enabled = False
                            yokokaihi.Enabled = False
                            tobikaihi.Enabled = False

                            toku1.Enabled = False
                            toku2.Enabled = False
                            toku3.Enabled = False
                            toku4.Enabled = False

                            '回避予測およびガード予測中フラグクリア
                            Ykaihi = False
                            Humikomikaihi = False
                            Tkaihi = False
                            Hkaihi = False
                            Parii = False
                            Gado = False
                            '終了

                            If ready.Width = 0 Then
                                ' Width is 6 px per ten points of missing kokyu plus 5, capped at
                                ' 40. Examples: kokyu 70 gives 6*3+5 = 23, and kokyu 40 gives 41,
                                ' which is cut to 40.
                                ready.Width = 6 * ((100 - Val(kokyu.Text)) / 10) + 5
                                If ready.Width > 40 Then
                                    ready.Width = 40
                                End If
                                ready.BackColor = Color.Cyan
                                ready.Visible = True
                                Timer.Enabled = False
                            End If

                        ElseIf SwayMiss = True Then
                            ' SwayMiss gives a shorter bar than Swing and also clears Back and
                            ' HumiB.
                            jyoko.Enabled = False
                            jtate.Enabled = False
                            jsitotu.Enabled = False
                            kyoko.Enabled = False
                            ktate.Enabled = False
                            ksitotu.Enabled = False
                            jfeiku.Enabled = False
                            kfeiku.Enabled = False
                            humikomi.Enabled = False
                            tobinoki.Enabled = False
                            huse.Enabled = False
                            humikaihi.Enabled = False
                            yokokaihi.Enabled = False
                            tobikaihi.Enabled = False

                            toku1.Enabled = False
                            toku2.Enabled = False
                            toku3.Enabled = False
                            toku4.Enabled = False

                            Back = False
                            HumiB = False

                            '回避予測およびガード予測中フラグクリア
                            Ykaihi = False
                            Humikomikaihi = False
                            Tkaihi = False
                            Hkaihi = False
                            Parii = False
                            Gado = False
                            '終了

                            If ready.Width = 0 Then
                                ' The rate is 4 px per ten missing points plus 5, capped at 30.
                                ' Examples: kokyu 50 gives 4*5+5 = 25, and kokyu 0 gives 45, which
                                ' is cut to 30.
                                ready.Width = 4 * ((100 - Val(kokyu.Text)) / 10) + 5
                                If ready.Width > 30 Then
                                    ready.Width = 30
                                End If
                                ready.BackColor = Color.Cyan
                                ready.Visible = True
                                Timer.Enabled = False
                            End If

                        ElseIf Slip = True Then
                            ' Slip gives the longest bar and also clears Back and HumiB.
                            jyoko.Enabled = False
                            jtate.Enabled = False
                            jsitotu.Enabled = False
                            kyoko.Enabled = False
                            ktate.Enabled = False
                            ksitotu.Enabled = False
                            jfeiku.Enabled = False
                            kfeiku.Enabled = False
                            humikomi.Enabled = False
                            tobinoki.Enabled = False
                            huse.Enabled = False
                            humikaihi.Enabled = False
                            yokokaihi.Enabled = False
                            tobikaihi.Enabled = False

                            toku1.Enabled = False
                            toku2.Enabled = False
                            toku3.Enabled = False
                            toku4.Enabled = False

                            Back = False
                            HumiB = False

                            '回避予測およびガード予測中フラグクリア
                            Ykaihi = False
                            Humikomikaihi = False
                            Tkaihi = False
                            Hkaihi = False
                            Parii = False
                            Gado = False
                            '終了

                            If ready.Width = 0 Then
                                ' This reduces to (100 − kokyu) + 10, capped at 50. Examples:
                                ' kokyu 80 gives 30, and kokyu 50 gives 60, which is cut to 50.
                                ready.Width = 10 * ((100 - Val(kokyu.Text)) / 10) + 10
                                If ready.Width > 50 Then
                                    ready.Width = 50
                                End If
                                ready.BackColor = Color.Cyan
                                ready.Visible = True
                                ' The bar width above is taken from kokyu before the halving.
                                ' Without a boost, kokyu and its width are then halved and rounded
                                ' down, for example 61 and 122 px becoming 30 and 61 px. kokyu2 is
                                ' copied again because the earlier copy has already run. Under a
                                ' boost the halving is skipped, since the pinning at 100 would
                                ' restore kokyu on the next tick anyway.
                                If CBoost = False Then
                                    If KBoost = False Then
                                        If RBoost = False Then
                                            kokyu.Text = Int(kokyu.Text / 2)
                                            kokyu.Width = Int(kokyu.Width / 2)
                                            kokyu2.Width = kokyu.Width
                                        End If
                                    End If
                                End If
                                Timer.Enabled = False
                            End If
                        End If

                        ' Air is checked on its own, after the stagger chain, and disables the
                        ' same commands. It reshapes the ready bar only while that bar is cyan,
                        ' which means a stagger bar that has not yet been turned pink.
                        If Air > 0 Then
                            jyoko.Enabled = False
                            jtate.Enabled = False
                            jsitotu.Enabled = False
                            kyoko.Enabled = False
                            ktate.Enabled = False
                            ksitotu.Enabled = False
                            jfeiku.Enabled = False
                            kfeiku.Enabled = False
                            humikomi.Enabled = False
                            tobinoki.Enabled = False
                            huse.Enabled = False
                            humikaihi.Enabled = False
                            yokokaihi.Enabled = False
                            tobikaihi.Enabled = False

                            toku1.Enabled = False
                            toku2.Enabled = False
                            toku3.Enabled = False
                            toku4.Enabled = False

                            Back = False
                            HumiB = False

                            '回避予測およびガード予測中フラグクリア
                            Ykaihi = False
                            Humikomikaihi = False
                            Tkaihi = False
                            Hkaihi = False
                            Parii = False
                            Gado = False
                            '終了

                            If ready.BackColor = Color.Cyan Then
                                Dim K As Double
                                ' K is EKin over Kin, and each Case tests only an upper bound, so
                                ' the order of the cases matters. Example: EKin 30 and Kin 20 give
                                ' 1.5, which is not below 1.5 and so lands in Is < 1.8. That gives
                                ' 50 px when Air is 2 and 30 px otherwise. The table runs
                                ' 10/20/30/40/60 px, or 30/40/50/60/80 px when Air is 2, at the
                                ' breaks 1.2, 1.5, 1.8 and 2.
                                K = EKin / Kin
                                Select Case K
                                    ' Below 1, only Air 2 changes the bar. With any other Air
                                    ' value the bar keeps its cyan stagger width and maai is left
                                    ' as it was.
                                    Case Is < 1
                                        If Air = 2 Then
                                            ready.Width = 20
                                            ready.BackColor = Color.Pink
                                        End If
                                    Case Is < 1.2
                                        If Air = 2 Then
                                            ready.Width = 30
                                            ready.BackColor = Color.Pink
                                        Else
                                            ready.Width = 10
                                            ready.BackColor = Color.Pink
                                        End If
                                    Case Is < 1.5
                                        If Air = 2 Then
                                            ready.Width = 40
                                            ready.BackColor = Color.Pink
                                        Else
                                            ready.Width = 20
                                            ready.BackColor = Color.Pink
                                        End If
                                    Case Is < 1.8
                                        If Air = 2 Then
                                            ready.Width = 50
                                            ready.BackColor = Color.Pink
                                        Else
                                            ready.Width = 30
                                            ready.BackColor = Color.Pink
                                        End If
                                    Case Is < 2
                                        If Air = 2 Then
                                            ready.Width = 60
                                            ready.BackColor = Color.Pink
                                        Else
                                            ready.Width = 40
                                            ready.BackColor = Color.Pink
                                        End If
                                    Case Is >= 2
                                        If Air = 2 Then
                                            ready.Width = 80
                                            ready.BackColor = Color.Pink
                                        Else
                                            ready.Width = 60
                                            ready.BackColor = Color.Pink
                                        End If
                                End Select
                                ' A pink bar forces maai to 近 in red. When no case turned the bar
                                ' pink, maai is not touched.
                                If ready.BackColor = Color.Pink Then maai.ForeColor = Color.Red : maai.Text = "近"
                            End If
                        End If

                        ' Enemy staggers clear EBtn instead of disabling buttons. They set eready
                        ' from ekokyu with the same formulas and caps as the player's, and also
                        ' stop Timer. The ESwing branch clears only EParii and EGado. The
                        ' ESwayMiss and ESlip branches also clear EBack, EYkaihi, EHumikomikaihi,
                        ' ETkaihi and EHkaihi.
                        If ESwing = True Then
                            EBtn = ""

                            '回避予測およびガード予測中フラグクリア
                            EParii = False
                            EGado = False
                            '終了

                            If eready.Width = 0 Then
                                eready.Width = 6 * ((100 - Val(ekokyu.Text)) / 10) + 5
                                If eready.Width > 40 Then
                                    eready.Width = 40
                                End If
                                eready.BackColor = Color.Cyan
                                eready.Visible = True
                                Timer.Enabled = False
                            End If

                        ElseIf ESwayMiss = True Then
                            EBtn = ""
                            EBack = False

                            EYkaihi = False
                            EHumikomikaihi = False
                            ETkaihi = False
                            EHkaihi = False

                            '回避予測およびガード予測中フラグクリア
                            EParii = False
                            EGado = False
                            '終了

                            If eready.Width = 0 Then
                                ' Example: ekokyu 50 gives 4*5+5 = 25 px, under the cap of 30.
                                eready.Width = 4 * ((100 - Val(ekokyu.Text)) / 10) + 5
                                If eready.Width > 30 Then
                                    eready.Width = 30
                                End If
                                eready.BackColor = Color.Cyan
                                eready.Visible = True
                                Timer.Enabled = False
                            End If

                        ElseIf ESlip = True Then
                            EBtn = ""
                            EBack = False

                            EYkaihi = False
                            EHumikomikaihi = False
                            ETkaihi = False
                            EHkaihi = False

                            '回避予測およびガード予測中フラグクリア
                            EParii = False
                            EGado = False
                            '終了

                            If eready.Width = 0 Then
                                eready.Width = 10 * ((100 - Val(ekokyu.Text)) / 10) + 10
                                If eready.Width > 50 Then
                                    eready.Width = 50
                                End If
                                eready.BackColor = Color.Cyan
                                eready.Visible = True
                                ' As for the player, the enemy's Slip halves ekokyu and its width,
                                ' rounding down, unless one of the enemy's boosts is on.
                                If ECBoost = False Then
                                    If EKBoost = False Then
                                        If ERBoost = False Then
                                            ekokyu.Text = Int(ekokyu.Text / 2)
                                            ekokyu.Width = Int(ekokyu.Width / 2)
                                            ekokyu2.Width = ekokyu.Width
                                        End If
                                    End If
                                End If
                                Timer.Enabled = False
                            End If
                        End If

                        ' EAir mirrors Air with the inverse ratio Kin over EKin, so a player with
                        ' more Kin lengthens the enemy's bar. Example: Kin 40 and EKin 20 give 2,
                        ' which lands in Is >= 2 and sets 80 px when EAir is 2, otherwise 60 px.
                        If EAir > 0 Then
                            EBtn = ""
                            EBack = False

                            EYkaihi = False
                            EHumikomikaihi = False
                            ETkaihi = False
                            EHkaihi = False

                            '回避予測およびガード予測中フラグクリア
                            EParii = False
                            EGado = False
                            '終了

                            If eready.BackColor = Color.Cyan Then
                                Dim K As Double
                                K = Kin / EKin
                                Select Case K
                                    Case Is < 1
                                        If EAir = 2 Then
                                            eready.Width = 20
                                            eready.BackColor = Color.Pink
                                        End If
                                    Case Is < 1.2
                                        If EAir = 2 Then
                                            eready.Width = 30
                                            eready.BackColor = Color.Pink
                                        Else
                                            eready.Width = 10
                                            eready.BackColor = Color.Pink
                                        End If
                                    Case Is < 1.5
                                        If EAir = 2 Then
                                            eready.Width = 40
                                            eready.BackColor = Color.Pink
                                        Else
                                            eready.Width = 20
                                            eready.BackColor = Color.Pink
                                        End If
                                    Case Is < 1.8
                                        If EAir = 2 Then
                                            eready.Width = 50
                                            eready.BackColor = Color.Pink
                                        Else
                                            eready.Width = 30
                                            eready.BackColor = Color.Pink
                                        End If
                                    Case Is < 2
                                        If EAir = 2 Then
                                            eready.Width = 60
                                            eready.BackColor = Color.Pink
                                        Else
                                            eready.Width = 40
                                            eready.BackColor = Color.Pink
                                        End If
                                    Case Is >= 2
                                        If EAir = 2 Then
                                            eready.Width = 80
                                            eready.BackColor = Color.Pink
                                        Else
                                            eready.Width = 60
                                            eready.BackColor = Color.Pink
                                        End If
                                End Select
                                ' A pink bar on either side sets maai to 近, so the enemy's Air can
                                ' change the spacing shown to the player as well.
                                If eready.BackColor = Color.Pink Then maai.ForeColor = Color.Red : maai.Text = "近"
                            End If
                        End If

                        ' The player's commands come back only while no ready bar is running.
                        ' kaiho is enabled when kokyu is below 30 and hp is above 1. For example,
                        ' kokyu 29 with hp 2 enables it, while hp 1 keeps it off.
                        If ready.Width = 0 Then
                            If Val(kokyu.Text) < 30 Then
                                If Val(hp.Text) > 1 Then
                                    kaiho.Enabled = True
                                Else
                                    kaiho.Enabled = False
                                End If
                            Else
                                kaiho.Enabled = False
                            End If
                            ' Wkind 5 switches between the eight strike buttons and toku1–toku4
                            ' depending on Battou, and huse and yokokaihi return in both states.
                            ' Every other Wkind gets back the eight strike buttons plus huse and
                            ' yokokaihi.
                            If Wkind = 5 Then
                                If Battou = False Then
                                    jyoko.Enabled = False
                                    jtate.Enabled = False
                                    jsitotu.Enabled = False
                                    kyoko.Enabled = False
                                    ktate.Enabled = False
                                    ksitotu.Enabled = False
                                    jfeiku.Enabled = False
                                    kfeiku.Enabled = False
                                    toku1.Enabled = True
                                    toku2.Enabled = True
                                    toku3.Enabled = True
                                    toku4.Enabled = True
                                ElseIf Battou = True Then
                                    jyoko.Enabled = True
                                    jtate.Enabled = True
                                    jsitotu.Enabled = True
                                    kyoko.Enabled = True
                                    ktate.Enabled = True
                                    ksitotu.Enabled = True
                                    jfeiku.Enabled = True
                                    kfeiku.Enabled = True
                                    toku1.Enabled = False
                                    toku2.Enabled = False
                                    toku3.Enabled = False
                                    toku4.Enabled = False
                                End If
                                huse.Enabled = True
                                yokokaihi.Enabled = True
                            Else
                                jyoko.Enabled = True
                                jtate.Enabled = True
                                jsitotu.Enabled = True
                                kyoko.Enabled = True
                                ktate.Enabled = True
                                ksitotu.Enabled = True
                                jfeiku.Enabled = True
                                kfeiku.Enabled = True
                                huse.Enabled = True
                                yokokaihi.Enabled = True
                            End If
                            ' The two maai tests only ever enable. At 接, humikaihi and humikomi
                            ' keep their earlier state, and at 遠 the same holds for tobikaihi and
                            ' tobinoki. When a stagger, Air or knockout block ran earlier, that
                            ' earlier state is disabled.
                            If maai.Text <> "接" Then
                                humikaihi.Enabled = True
                                humikomi.Enabled = True
                            End If
                            If maai.Text <> "遠" Then
                                tobikaihi.Enabled = True
                                tobinoki.Enabled = True
                            End If
                            ' The per-Wkind tests only enable, so for Wkind other than 5 no toku
                            ' button is turned off here. toku1 returns for Wkind 1, 2, 3, 4, 6, 8
                            ' and 9. toku2 returns for Wkind 7 and 8.
                            If Wkind = 1 Then
                                toku1.Enabled = True
                            End If
                            If Wkind = 2 Then
                                toku1.Enabled = True
                            End If
                            If Wkind = 3 Then
                                toku1.Enabled = True
                            End If
                            If Wkind = 3 Then
                                ' For Wkind 3, toku2 comes back only at kokyu 90 or more, so 95
                                ' passes and 89 does not.
                                If kokyu.Text >= 90 Then
                                    toku2.Enabled = True
                                End If
                            End If
                            If Wkind = 4 Then
                                toku1.Enabled = True
                            End If
                            If Wkind = 6 Then
                                toku1.Enabled = True
                            End If
                            If Wkind = 7 Then
                                ' For Wkind 7, toku1 needs both kokyu of at least 90 and HumiB
                                ' still set. The stagger, Air and knockout blocks clear HumiB,
                                ' which keeps toku1 off after any of them.
                                If kokyu.Text >= 90 Then
                                    If HumiB Then
                                        toku1.Enabled = True
                                    End If
                                End If
                            End If
                            If Wkind = 7 Then
                                toku2.Enabled = True
                            End If
                            If Wkind = 8 Then
                                toku1.Enabled = True
                                toku2.Enabled = True
                            End If
                            If Wkind = 9 Then
                                toku1.Enabled = True
                            End If
                        End If

                        ' The knockout check comes after the command re-enable in the same tick,
                        ' so its disables win. BattleEnd also keeps tugi enabled through
                        ' effect_Tick.
                        If Val(hp.Text) <= 0 Or Val(ehp.Text) <= 0 Then
                            BattleEnd = True

                            jyoko.Enabled = False
                            jtate.Enabled = False
                            jsitotu.Enabled = False
                            kyoko.Enabled = False
                            ktate.Enabled = False
                            ksitotu.Enabled = False
                            jfeiku.Enabled = False
                            kfeiku.Enabled = False
                            humikomi.Enabled = False
                            tobinoki.Enabled = False
                            huse.Enabled = False
                            humikaihi.Enabled = False
                            yokokaihi.Enabled = False
                            tobikaihi.Enabled = False

                            toku1.Enabled = False
                            toku2.Enabled = False
                            toku3.Enabled = False
                            toku4.Enabled = False

                            Back = False
                            HumiB = False

                            '回避予測およびガード予測中フラグクリア
                            Ykaihi = False
                            Humikomikaihi = False
                            Tkaihi = False
                            Hkaihi = False
                            Parii = False
                            Gado = False
                            '終了

                            If hp.Text = 0 Then
                                help.Text = enamae.Text & "に敗北・・・。" & vbCrLf & help.Text
                                hp.Visible = False
                                result.tiryo.Text = (Kin + Gi + Tai + Syun) / 2
                                Action = 17
                                result.syokin.Text = 0
                                result.get1.Text = ""
                                tugi.Text = "戦闘終了"
                                tugi.Enabled = True
                                wait.Enabled = False
                            Else
                                help.Text = enamae.Text & "に勝利した！！" & vbCrLf & help.Text
                                ehp.Visible = False
                                ' A victory charges no tiryo. tugi_Click decides the prize or ore
                                ' from Action.
                                result.tiryo.Text = 0
                                tugi.Text = "戦闘終了"
                                tugi.Enabled = True
                                wait.Enabled = False
                            End If

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label shows the first state that is true, in the order CBoost, KBoost, RBoost, Swing,
    ''' SwayMiss, Slip. GoTo A skips the rest, so a boost label hides any stagger. Only the boosts
    ''' recolour kokyu, and they do it in step with AColor.
    ''' </summary>
    Private Sub effect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles effect.Tick
        If CBoost = True Then
            status.ForeColor = Color.Black
            status.Text = "Critical Boost!!"
            ' AColor runs 0 to 5 and wraps, and cases 1/5 and 2/4 share colours. Over six ticks
            ' the colours therefore pulse in the order 0,1,2,3,2,1.
            Select Case AColor
                Case 0
                    status.BackColor = Color.LightYellow
                    kokyu.BackColor = Color.LightGreen
                Case 1, 5
                    status.BackColor = Color.Gold
                    kokyu.BackColor = Color.Lime
                Case 2, 4
                    status.BackColor = Color.Yellow
                    kokyu.BackColor = Color.LimeGreen
                Case 3
                    status.BackColor = Color.White
                    kokyu.BackColor = Color.White
            End Select
            GoTo A
        End If

        If KBoost = True Then
            status.ForeColor = Color.White
            status.Text = "Counter Boost!!"
            Select Case AColor
                Case 0
                    status.BackColor = Color.LightGreen
                    kokyu.BackColor = Color.White
                Case 1, 5
                    status.BackColor = Color.Lime
                    kokyu.BackColor = Color.Lime
                Case 2, 4
                    status.BackColor = Color.LimeGreen
                    kokyu.BackColor = Color.LimeGreen
                Case 3
                    status.BackColor = Color.Black
                    kokyu.BackColor = Color.White
            End Select
            GoTo A
        End If

        If RBoost = True Then
            status.ForeColor = Color.White
            status.Text = "Rush Boost!!"
            Select Case AColor
                Case 0
                    status.BackColor = Color.LightBlue
                    kokyu.BackColor = Color.White
                Case 1, 5
                    status.BackColor = Color.CornflowerBlue
                    kokyu.BackColor = Color.Lime
                Case 2, 4
                    status.BackColor = Color.RoyalBlue
                    kokyu.BackColor = Color.LimeGreen
                Case 3
                    status.BackColor = Color.Black
                    kokyu.BackColor = Color.White
            End Select
            GoTo A
        End If

        If Swing = True Then
            status.ForeColor = Color.White
            status.BackColor = Color.Black
            status.Text = "空振り硬直"
            GoTo A
        End If

        If SwayMiss = True Then
            status.ForeColor = Color.White
            status.BackColor = Color.Black
            status.Text = "回避硬直"
            GoTo A
        End If

        If Slip = True Then
            status.ForeColor = Color.SkyBlue
            status.BackColor = Color.Black
            status.Text = "Slip Down!!"
            GoTo A
        End If

        ' With no state set, the label is emptied and kokyu returns to Lime, which undoes any
        ' boost colouring left from an earlier tick.
        status.Text = ""
        kokyu.BackColor = Color.Lime
        status.BackColor = Color.Black
A:

        ' The same priority and colour cycle applies to estatus and ekokyu, skipping ahead to A1.
        If ECBoost = True Then
            estatus.ForeColor = Color.Black
            estatus.Text = "Critical Boost!!"
            Select Case AColor
                Case 0
                    estatus.BackColor = Color.LightYellow
                    ekokyu.BackColor = Color.LightGreen
                Case 1, 5
                    estatus.BackColor = Color.Gold
                    ekokyu.BackColor = Color.Lime
                Case 2, 4
                    estatus.BackColor = Color.Yellow
                    ekokyu.BackColor = Color.LimeGreen
                Case 3
                    estatus.BackColor = Color.White
                    ekokyu.BackColor = Color.White
            End Select
            GoTo A1
        End If

        If EKBoost = True Then
            estatus.ForeColor = Color.White
            estatus.Text = "Counter Boost!!"
            Select Case AColor
                Case 0
                    estatus.BackColor = Color.LightGreen
                    ekokyu.BackColor = Color.White
                Case 1, 5
                    estatus.BackColor = Color.Lime
                    ekokyu.BackColor = Color.Lime
                Case 2, 4
                    estatus.BackColor = Color.LimeGreen
                    ekokyu.BackColor = Color.LimeGreen
                Case 3
                    estatus.BackColor = Color.Black
                    ekokyu.BackColor = Color.White
            End Select
            GoTo A1
        End If

        If ERBoost = True Then
            estatus.ForeColor = Color.White
            estatus.Text = "Rush Boost!!"
            Select Case AColor
                Case 0
                    estatus.BackColor = Color.LightBlue
                    ekokyu.BackColor = Color.White
                Case 1, 5
                    estatus.BackColor = Color.CornflowerBlue
                    ekokyu.BackColor = Color.Lime
                Case 2, 4
                    estatus.BackColor = Color.RoyalBlue
                    ekokyu.BackColor = Color.LimeGreen
                Case 3
                    estatus.BackColor = Color.Black
                    ekokyu.BackColor = Color.White
            End Select
            GoTo A1
        End If

        If ESwing = True Then
            estatus.ForeColor = Color.White
            estatus.BackColor = Color.Black
            estatus.Text = "空振り硬直"
            GoTo A1
        End If

        If ESwayMiss = True Then
            estatus.ForeColor = Color.White
            estatus.BackColor = Color.Black
            estatus.Text = "回避硬直"
            GoTo A1
        End If

        If ESlip = True Then
            estatus.ForeColor = Color.SkyBlue
            estatus.BackColor = Color.Black
            estatus.Text = "Slip Down!!"
            GoTo A1
        End If

        estatus.Text = ""
        ekokyu.BackColor = Color.Lime
        estatus.BackColor = Color.Black
A1:

        ' One shared counter drives both sides, so the player's and the enemy's boost pulses stay
        ' in phase.
        AColor = AColor + 1
        If AColor = 6 Then AColor = 0
        ' tugi is always off while Timer runs. With Timer stopped, tugi is off only when the probe
        ' button is enabled, no ready bar is showing, and the fight is not over, which is the
        ' moment the player must pick a move. In every other case it is on. For example, a stagger
        ' with its bar showing and all commands disabled enables tugi.
        If Timer.Enabled = False Then
            If Wkind <> 5 OrElse Battou = True Then
                If jyoko.Enabled = True AndAlso ready.Width <> 0 Then
                    tugi.Enabled = True
                ElseIf jyoko.Enabled = False Then
                    tugi.Enabled = True
                ElseIf BattleEnd = True Then
                    tugi.Enabled = True
                Else
                    tugi.Enabled = False
                End If
            Else
                ' Wkind 5 uses toku1 as the probe instead of jyoko while Battou is False, because
                ' jyoko stays disabled until the blade is drawn.
                If toku1.Enabled = True AndAlso ready.Width <> 0 Then
                    tugi.Enabled = True
                ElseIf toku1.Enabled = False Then
                    tugi.Enabled = True
                ElseIf BattleEnd = True Then
                    tugi.Enabled = True
                Else
                    tugi.Enabled = False
                End If
            End If
        Else
            tugi.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One flash of the form for a critical hit, in the pattern of title's critical: White, Yellow,
    ''' White, then back to Black, after which the timer turns itself off.
    ''' </summary>
    Private Sub Critical_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Critical.Tick
        ' C steps through White, Yellow, White, Black on successive ticks.
        Select Case C
            Case 0, 2
                Me.BackColor = Color.White
            Case 1
                Me.BackColor = Color.Yellow
            Case 3
                Me.BackColor = Color.Black
        End Select
        C += 1
        ' C goes back to 0 before the timer stops, so the next flash starts again from White.
        If C = 4 Then
            C = 0
            Critical.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' How long a released spirit (闘気開放) lasts. The release sets ToukiNokori for the
    ''' player or EToukiNokori for the enemy, and that side gets one of the three boosts, which keep
    ''' its breath at 100 (wait_Tick) and make its kind of hit critical (DCheck, EDCheck), until the
    ''' count runs out. The count falls only while Timer runs, so the time is the fight's own, not
    ''' the time spent choosing.
    ''' </summary>
    Private Sub kaihoT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kaihoT.Tick
        ' The player's count is handled before the enemy's, and each call does nothing for a side
        ' whose count is already zero.
        Touki(ToukiNokori, CBoost, KBoost, RBoost)
        Touki(EToukiNokori, ECBoost, EKBoost, ERBoost)
        ' The timer stays on while either side still has a count and stops once both reach zero.
        If ToukiNokori = 0 And EToukiNokori = 0 Then kaihoT.Enabled = False
    End Sub

    Private Sub Touki(ByRef Nokori As Byte, ByRef CB As Boolean, ByRef KB As Boolean, ByRef RB As Boolean)
        ' Nokori is a Byte, and leaving at zero keeps the decrement below from running on a zero
        ' value.
        If Nokori = 0 Then Exit Sub
        ' A boost is drawn only when the side has none. Int(Rnd()*3) yields 0, 1 or 2, so each of
        ' the three boosts is equally likely, and the chosen flag then stays set on later ticks.
        ' Randomize reseeds from the system timer on every draw.
        If CB = False And KB = False And RB = False Then
            Randomize()
            Select Case Int(Rnd() * 3)
                Case 0 : CB = True
                Case 1 : KB = True
                Case Else : RB = True
            End Select
        End If
        ' Counting only while Timer is enabled leaves the remaining count untouched while the
        ' player is choosing.
        If Timer.Enabled Then Nokori -= 1
        ' When the count reaches zero, all three flags are cleared together, whichever one was
        ' drawn.
        If Nokori = 0 Then
            CB = False
            KB = False
            RB = False
        End If
    End Sub

    ''' <summary>
    ''' 時間を進める starts Timer again where it stopped and the player has nothing to choose: a
    ''' stagger, or the player's bar left over when the enemy took its stance. 戦闘終了 puts what
    ''' was won on the week report and opens it: the prize of the arena class, or the ore of the
    ''' guarded mine, which goes into the ore store as safe mining does. A defeat has set Action 17
    ''' and the medical fee already. The form is closed, not hidden, so the next fight gets a new
    ''' default instance.
    ''' </summary>
    Private Sub tugi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tugi.Click
        If tugi.Text = "時間を進める" Then
            ' Only a bar still to run out moves on. With none, Timer_Tick would carry out the
            ' player's last move once more.
            If ready.Width <> 0 Then Timer.Enabled = True
            Exit Sub
        End If
        ' Each mine yields the ore its help text in saikutu1 speaks of.
        Dim name As String = ""
        ' Actions 1 to 8 name an ore and 9 to 16 set a prize that grows with the number. Any other
        ' Action, including the defeat's 17, leaves name empty and syokin as it was, and a defeat
        ' has already set syokin to 0.
        Select Case Action
            Case 1 : name = "鉄鉱石（レア）"
            Case 2 : name = "鋼鉄石"
            Case 3 : name = "ミスリル"
            Case 4 : name = "オリハルコン"
            Case 5 : name = "アダマンタイト"
            Case 6 : name = "クリスタル"
            Case 7 : name = "黒曜石"
            Case 8 : name = "極光石"
            ' A prize fight leaves name empty, so the ore block below is skipped and syokin keeps
            ' this amount.
            Case 9 : result.syokin.Text = 500
            Case 10 : result.syokin.Text = 2000
            Case 11 : result.syokin.Text = 5000
            Case 12 : result.syokin.Text = 10000
            Case 13 : result.syokin.Text = 30000
            Case 14 : result.syokin.Text = 80000
            Case 15 : result.syokin.Text = 150000
            Case 16 : result.syokin.Text = 300000
        End Select
        ' get1 is emptied so that, after the slot search, an empty get1 means no ore was stored. A
        ' defeat has already emptied it.
        If Action <> 17 Then
            result.get1.Text = ""
        End If
        If name <> "" Then
            ' An ore fight pays no prize.
            result.syokin.Text = 0
            ' The first empty slot from the top; kouN counts only while N < KouY.
            For k As Integer = 0 To 15
                If kouko1.Controls("kou" & k).Text = "" And k < KouY Then
                    kouko1.Controls("kou" & k).Text = name
                    result.get1.Text = name
                    Exit For
                End If
            Next
            ' get1 is still empty only if every slot below KouY is filled. The message explains
            ' the lost ore, and the result report still opens.
            If result.get1.Text = "" Then
                MsgBox("鉱石倉庫がいっぱいなので鉱石を入手できなかった。", MsgBoxStyle.OkOnly, "鉱石容量限界")
            End If
        End If
        ' result is shown first and then moved to the battle form's Location, so the report
        ' appears where the fight was. The battle form closes last.
        result.Show()
        result.Location = Me.Location
        Me.Close()
    End Sub
End Class
