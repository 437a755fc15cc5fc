Public Class BattleTests
    <Fact>
    Sub ArenaFightIsFoughtToAWinThatPaysThePrizeAndTheNextFightStartsClean()
        NewGame()
        EParaSet(EData)
        Tai = 1000
        Buki(0) = New Weapon With {.Name = "試し剣", .WType = "長剣", .AttackP = 2000, .Jyuryo = 2, .Taikyu = 9}
        Dim b = StartFight(Fm.togijyo.tobiiri)
        ' Steps in to the longsword's reach and cuts, pressing 時間を進める whenever the fight stalls.
        For i = 1 To 3000
            If b.tugi.Text = "戦闘終了" Then Exit For
            If b.tugi.Enabled Then
                Click(b.tugi)
            ElseIf Not b.Timer.Enabled AndAlso b.jyoko.Enabled AndAlso b.ready.Width = 0 Then
                Click(If(b.maai.Text = "遠" Or b.maai.Text = "中", b.humikomi, b.jyoko))
            End If
            For Each t In {b.Timer, b.wait, b.wait, b.wait, b.wait, b.wait, b.effect, b.effect, b.Critical, b.kaihoT}
                Tick(t)
            Next
        Next
        Assert.Equal("戦闘終了", b.tugi.Text)
        Assert.Equal("0", b.ehp.Text)
        Assert.Contains("のダメージ！", b.help.Text)
        Click(b.tugi)
        Assert.True(Fm.result.Visible)
        Assert.Equal("500", Fm.result.syokin.Text)
        Assert.True(b.IsDisposed)

        Dim b2 = StartFight(Fm.togijyo.tobiiri)
        Assert.NotSame(b, b2)
        Assert.Equal("時間を進める", b2.tugi.Text)
        Assert.True(b2.hp.Visible AndAlso b2.ehp.Visible)
        Assert.Equal(CStr(ETai * 2), b2.ehp.Text)
    End Sub

    <Fact>
    Sub AttacksMissOnTheRightDodgeOrOutOfReachAndAGuardLessensThem()
        NewGame()
        Dim b = Fight(Fm.togijyo.tobiiri)
        Click(b.jyoko)
        ' The player's 弱横斬 with a longsword, which reaches 近 but not 中.
        Assert.True(Check(b, "DCheck", 4, "近") > 0)
        Assert.Equal(0, Check(b, "DCheck", 4, "中"))
        SetField(b, "EHkaihi", True)
        Assert.Equal(0, Check(b, "DCheck", 4, "近"))
        SetField(b, "EHkaihi", False)
        SetField(b, "ETkaihi", True)
        Assert.Equal(0, Check(b, "DCheck", 4, "近"))
        Assert.True(Check(b, "DCheck", 4, "接") > 0)

        ' The enemy's 弱縦斬 against the player's dodge buttons: 伏せ only ducks horizontal cuts.
        SetField(b, "EBtn", "弱縦斬")
        Click(b.huse)
        Dim plain = Check(b, "EDCheck", 2, "近")
        Assert.True(plain > 0)
        Click(b.yokokaihi)
        Assert.Equal(0, Check(b, "EDCheck", 2, "近"))
        Click(b.humikaihi)
        Assert.Equal(0, Check(b, "EDCheck", 2, "近"))
        Assert.True(Check(b, "EDCheck", 4, "近") > 0)
        Assert.Equal(0, Check(b, "EDCheck", 0, "近"))
        ' Even a critical hit on a blade guard stays below a plain hit.
        Click(b.huse)
        SetField(b, "Gado", True)
        Assert.InRange(Check(b, "EDCheck", 2, "近"), 1, plain - 1)
    End Sub

    <Fact>
    Sub AWinAtAGuardedMinePutsItsOreInTheStoreAndOnTheReport()
        NewGame()
        Fm.result.get1.Text = "鉄くず 3"
        Dim b = Fight(Fm.saikutu1.tetu2)
        b.ehp.Text = 0
        Tick(b.wait)
        Click(b.tugi)
        Assert.Equal("鉄鉱石（レア）", Fm.kouko1.kou0.Text)
        Assert.Equal("鉄鉱石（レア）", Fm.result.get1.Text)
        Assert.Equal("0", Fm.result.syokin.Text)
    End Sub

    <Fact>
    Sub ADrawnKatanaWaitsForTheNextMove()
        NewGame()
        Dim b = Fight(Fm.togijyo.tobiiri, "刀")
        SetField(b, "Battou", True)
        Tick(b.wait)
        Tick(b.effect)
        Assert.True(b.jyoko.Enabled)
        Assert.False(b.toku1.Enabled)
        Assert.False(b.tugi.Enabled)
    End Sub

    <Fact>
    Sub TheEnemyReleasesItsSpiritWhenLowAndItsSheathedKatanaStillChooses()
        NewGame()
        Dim b = Fight(Fm.togijyo.tobiiri)
        Dim AI = Function() GetType(battle).GetMethod("AI", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(b, Nothing)
        b.eready.Width = 0 : b.ready.Width = 0
        ' Its own HP under a tenth, or the player's under a twentieth with the player's breath under 10.
        b.ekokyu.Text = 20 : b.ehp.Text = b.EHpwariai * 10 - 1
        Assert.Equal("闘気開放", AI())
        b.ehp.Text = b.EHpwariai * 100 : b.kokyu.Text = 5 : b.hp.Text = b.Hpwariai * 5 - 1
        Assert.Equal("闘気開放", AI())
        ' Against a drawn blade, with the player's bar almost full.
        b.EWkind = 5 : SetField(b, "Battou", True) : SetField(b, "EBtn", "")
        b.ekokyu.Text = 90 : b.ready.Width = 2
        Assert.NotEqual("", AI())
    End Sub
End Class

Module BattleUi
    ''' <summary>Puts a weapon of the kind in slot 0 and fights at the place.</summary>
    Function Fight(place As Label, Optional kind As String = "長剣") As battle
        EParaSet(EData)
        Buki(0) = New Weapon With {.Name = "試し剣", .WType = kind, .AttackP = 200, .Jyuryo = 2, .Taikyu = 9}
        Return StartFight(place)
    End Function

    ''' <summary>Picks the place's opponent, takes weapon slot 0 on ready and starts the fight.</summary>
    Function StartFight(place As Label) As battle
        place.FindForm().Show()
        Click(place)
        Hover(Fm.ready.Wselect)
        Fm.ready.Wselect.SelectedIndex = 0
        Click(Fm.ready.ok)
        Return Fm.battle
    End Function

    ''' <summary>Runs one Tick of a running timer, as its interval passing would.</summary>
    Sub Tick(t As Timer)
        If t.Enabled Then GetType(Timer).GetMethod("OnTick", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    Sub SetField(b As battle, name As String, value As Object)
        GetType(battle).GetField(name, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).SetValue(b, value)
    End Sub

    ''' <summary>Calls DCheck or EDCheck with the weapon kind, full breath on both sides and the distance.</summary>
    Function Check(b As battle, name As String, kind As Byte, maai As String) As Integer
        Return GetType(battle).GetMethod(name, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(b, {kind, 100, 100, maai})
    End Function
End Module
