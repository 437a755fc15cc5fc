' Two click handlers turn a chosen move button into a wind-up on the ready bar, whose width is how
' long the move takes before it resolves. Each stores the button in Btn, clears the dodge, parry
' and guard flags, and cancels a feint still winding up before setting anything new. Attacks size
' the bar from kokyu, kin, WWeight and rengeki, while steps size it from the speed ratio, and
' dodges only raise a flag. Both handlers then log to help and start Timer, so control passes to
' the timer handlers that read Btn, the flags and the bar.
Partial Public Class battle

    Private Sub jyoko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jyoko.Click, kyoko.Click, jtate.Click, ktate.Click, jsitotu.Click, ksitotu.Click, jfeiku.Click, kfeiku.Click, toku3.Click, toku4.Click, toku2.Click, toku1.Click
        Btn = sender
        Hkaihi = False
        Humikomikaihi = False
        Ykaihi = False
        Tkaihi = False
        Parii = False
        Gado = False
        Back = False
        ' The cancel fires only while the bar still has width, so it relies on the earlier move
        ' having left the buttons enabled.
        If ready.Width <> 0 Then
            Syohi = 5
            wait.Enabled = True
            help.Text = namae.Text & "はフェイクをキャンセル！" & vbCrLf & help.Text
        End If

        ' SokuSyohi is 15 times the first power-of-ten step i at which the scaled product of kokyu
        ' and kin drops below 10, plus that value. With kokyu 100 and kin 5000, step 1 gives 50
        ' and step 2 gives 5, so the result is 35. It stays 0 if no step qualifies.
        Dim Soku As Integer
        Soku = 100
        Dim SokuSyohi As Integer = 0
        For i As Integer = 1 To 10
            If Int(Val(kokyu.Text) / 100 * kin / Soku) < 10 Then
                SokuSyohi = i * 15 + Int(Val(kokyu.Text) / 100 * kin / Soku)
            End If
            Soku *= 10
            If SokuSyohi <> 0 Then
                Exit For
            End If
        Next

        ' This adds 0.003 for each hundredth of WWeight, so a weight of 1 gives 1.3. A weight of
        ' zero or less gives 1.
        Dim WeightEffect As Double
        For i As Integer = 1 To WWeight * 100
            WeightEffect += 0.003
        Next
        WeightEffect += 1

        '射程（1が最大）
        Dim Syatei As Double
        ' With rengeki 3 this is 0.7, and a rengeki of 5 or more is held at 0.5.
        Syatei = (100 - Val(rengeki.Text) * 10) / 100
        If Syatei < 0.5 Then
            Syatei = 0.5
        End If

        Select Case Btn.Text
            ' Only these captions get the weak timing. A caption in neither list leaves the width
            ' as it was.
            Case "弱横斬", "弱縦斬", "弱刺突", "弱フェイク", "チャージ", "蹴り上げ", "抜刀（強横）", "抜刀（強縦）", "抜刀フェイク", "体落とし", "かち上げ", "前蹴り", "ブン投げる", "気合（特フェイク）"
                Dim Work As Double
                Work = WeightEffect
                If HumiB Then
                    ' With HumiB the range term is halved and floored before adding 1. With Work
                    ' 1, kokyu 50, SokuSyohi 15 and Syatei 1, that gives 3.75, then 4, which is
                    ' raised to the minimum of 10.
                    ready.Width = Int(((15 * Work) + (15 * Work * ((100 - Val(kokyu.Text)) / 100)) - SokuSyohi) * Syatei / 2) + 1
                    If ready.Width < 10 Then
                        ready.Width = 10
                    ElseIf ready.Width > 30 Then
                        ready.Width = 30
                    End If
                    ' A tie with the enemy bar is broken by one, which can put the width one past
                    ' the cap.
                    If ready.Width = eready.Width Then
                        ready.Width += 1
                    End If
                Else
                    ' Here Int is applied before Syatei, and the assignment rounds the product.
                    ' The same inputs give Int(7.5) = 7, then 7 + 1 = 8, which is inside 5 to 20.
                    ready.Width = Int((15 * Work) + (15 * Work * ((100 - Val(kokyu.Text)) / 100)) - SokuSyohi) * Syatei + 1
                    If ready.Width < 5 Then
                        ready.Width = 5
                    ElseIf ready.Width > 20 Then
                        ready.Width = 20
                    End If
                    If ready.Width = eready.Width Then
                        ready.Width += 1
                    End If
                End If
            ' Strong moves use 1.5 times the weight factor and wider clamps.
            Case "強横斬", "強縦斬", "強刺突", "強フェイク", "加速斬" & vbCrLf & "（横）", "加速斬" & vbCrLf & "（縦）", "超強撃" & vbCrLf & "（縦）", "急所突き", "一閃（強縦）"
                Dim Work As Double
                Work = WeightEffect * 1.5
                If HumiB Then
                    ready.Width = Int(((15 * Work) + (15 * Work * ((100 - Val(kokyu.Text)) / 100)) - SokuSyohi) * Syatei / 2) + 1
                    If ready.Width < 15 Then
                        ready.Width = 15
                    ElseIf ready.Width > 40 Then
                        ready.Width = 40
                    End If
                    If ready.Width = eready.Width Then
                        ready.Width += 1
                    End If
                Else
                    ready.Width = Int((15 * Work) + (15 * Work * ((100 - Val(kokyu.Text)) / 100)) - SokuSyohi) * Syatei + 1
                    If ready.Width < 8 Then
                        ready.Width = 8
                    ElseIf ready.Width > 30 Then
                        ready.Width = 30
                    End If
                    If ready.Width = eready.Width Then
                        ready.Width += 1
                    End If
                End If
        End Select
        With ready
            .BackColor = Color.Cyan
            .Visible = True
        End With
        ' Feints and these captions leave the buttons enabled, so another click can still cancel
        ' them through the branch above.
        If Btn.Text <> "弱フェイク" AndAlso Btn.Text <> "強フェイク" AndAlso Btn.Text <> "パリィ" AndAlso Btn.Text <> "抜刀フェイク" AndAlso Btn.Text <> "刀身防御" Then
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
        End If
        Select Case Btn.Text
            Case "弱横斬", "弱縦斬", "弱刺突", "弱フェイク", "チャージ", "蹴り上げ", "かち上げ", "前蹴り", "ブン投げる", "気合（特フェイク）"
                help.Text = namae.Text & "は弱攻撃の構え！" & vbCrLf & help.Text
            ' The log uses its own lists, so the 抜刀 moves and 体落とし are timed as weak but announced
            ' as strong.
            Case "強横斬", "強縦斬", "強刺突", "強フェイク", "加速斬" & vbCrLf & "（横）", "加速斬" & vbCrLf & "（縦）", "超強撃" & vbCrLf & "（縦）", "急所突き", "抜刀フェイク", "一閃（強縦）", "抜刀（強横）", "抜刀（強縦）", "体落とし"
                help.Text = namae.Text & "は強攻撃の構え！" & vbCrLf & help.Text
        End Select
        Timer.Enabled = True
    End Sub

    ''' <summary>
    ''' Steps, dodges and 闘気開放. Timer_Tick carries out the caption once the bar runs out: a step
    ''' moves the distance, a dodge is held (and regains breath) until the player picks another
    ''' move, and DCheck and EDCheck read the dodge flags set here.
    ''' </summary>
    Private Sub humikomi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles humikomi.Click, tobinoki.Click, huse.Click, humikaihi.Click, yokokaihi.Click, tobikaihi.Click, kaiho.Click
        Btn = sender
        ' Unlike jyoko_Click, Back is not cleared here.
        Hkaihi = False
        Humikomikaihi = False
        Ykaihi = False
        Tkaihi = False
        Parii = False
        Gado = False
        ' A feint still winding up is cancelled, as in jyoko_Click.
        If ready.Width <> 0 Then
            Syohi = 5
            wait.Enabled = True
            ready.Width = 0
            help.Text = namae.Text & "はフェイクをキャンセル！" & vbCrLf & help.Text
        End If
        Select Case Btn.Text
            Case "踏み込み", "飛び退き"
                ' As for AI's steps, the bar is shorter the faster the player is than the enemy:
                ' 10 when 瞬敏 is equal, 5 when it is twice the enemy's, never below 1.
                ready.Width = Int(10 * ESyun / Syun)
                If ready.Width < 1 Then ready.Width = 1
                If ready.Width > 10 Then ready.Width = 10
                If ready.Width = eready.Width Then ready.Width += 1
                ' Clearing HumiB makes the next attack use the un-halved sizing in jyoko_Click.
                HumiB = False
            ' The dodges set no width, and after a cancel the width is 0, so the buttons stay
            ' enabled.
            Case "伏せ"
                Hkaihi = True
            Case "踏込回避"
                Humikomikaihi = True
            Case "横飛回避"
                Ykaihi = True
            Case "飛退回避"
                Tkaihi = True
            Case "闘気開放"
                ' The release comes on the next tick.
                ready.Width = 1
        End Select
        ' Nothing else can be chosen while a step or the release is under way, so the release
        ' cannot be paid for twice. wait_Tick turns the buttons back on once the bar is gone.
        If ready.Width <> 0 Then
            ready.BackColor = Color.Cyan
            ready.Visible = True
            For Each ctl As Control In Controls
                ' tugi is the one button left usable.
                If TypeOf ctl Is Button AndAlso ctl IsNot tugi Then ctl.Enabled = False
            Next
        End If
        Timer.Enabled = True
    End Sub

End Class
