''' <summary>
''' Follows a bought weapon into the weapon store, onto the shelf and into the week's sales. It also
''' checks that discarding blanks every figure of a slot and that a full shelf keeps the weapon. The
''' weapon moves through the globals Buki and Mise and through the labels of each screen, and the
''' asserts check both at each step.
''' </summary>
Public Class StoreTests
    <Fact>
    Sub BoughtWeaponIsStoredShelvedAndSold()
        NewGame()
        Fm.main1.sikin.Text = 1000
        Fm.main1.timeido.Text = 200
        Fm.main1.Show()
        Click(Fm.main1.tougijyo)
        Answer(Sub() Click(Fm.togijyo.sikik))
        Assert.True(Fm.siki.Visible)
        Click(Fm.siki.begin)
        Fm.siki.SList.SelectedItem = "朧月"
        Answer(Sub() Click(Fm.siki.Sbuy))
        Click(Fm.siki.cancel)
        Click(Fm.togijyo.cancel)
        Click(Fm.main1.soko)
        Click(Fm.soko1.bukiko)
        Assert.True(Fm.bukiko1.Visible)
        Assert.Equal("朧月", Fm.bukiko1.buki0.Text)
        Assert.Equal("短刀", Fm.bukiko1.bukisyu0.Text)
        Hover(Fm.bukiko1.buki0)
        Assert.Contains("攻撃力：180", Fm.bukiko1.help.Text)
        Assert.Contains("武器評価額：50", Fm.bukiko1.help.Text)

        ' Dragging onto narabe moves the weapon from Buki(0) to shelf slot 0 and empties the store
        ' slot.
        Drag(Fm.bukiko1.buki0, Fm.bukiko1.narabe)
        Assert.Equal("", Fm.bukiko1.buki0.Text)
        Assert.Equal("", Buki(0).Name)
        Click(Fm.bukiko1.tana)
        Assert.True(Fm.misedana.Visible)
        Assert.Equal("朧月", Fm.misedana.Mbuki0.Text)
        ' The shelf shows the value 50 with a leading space.
        Assert.Equal(" 50", Fm.misedana.Mkati0.Text)
        Click(Fm.misedana.busou)
        Assert.True(Fm.bukiko1.Visible)
        Click(Fm.bukiko1.cancel)
        Assert.True(Fm.soko1.Visible)

        Click(Fm.soko1.cancel)
        ' Going to sleep sells the shelved weapon for its value of 50 and empties Mise(0).
        Click(Fm.main1.neru)
        Hover(Fm.result)
        Assert.Equal("50", Fm.result.hanbai.Text)
        Assert.Equal("", Mise(0))
    End Sub

    <Fact>
    Sub DiscardEmptiesTheSlotAndAFullShelfRefuses()
        NewGame()
        Buki(0).Name = "朧月" : Buki(0).WType = "短刀" : Buki(0).AttackP = 180 : Buki(0).Taikyu = 5 : Buki(0).WNO = 0 : Buki(0).Hyouka = 50
        Fm.bukiko1.buki0.Text = "朧月" : Fm.bukiko1.bukisyu0.Text = "短刀"
        ' Both shelf slots hold text, which is enough for the shelf to refuse another weapon.
        Mise(0) = "霞" : Mise(1) = "0"
        Hover(Fm.bukiko1.poi)
        ' A drop of outside text on the bin keeps the weapon.
        Drop(Fm.bukiko1.poi, "外の文字")
        Assert.Equal("朧月", Buki(0).Name)
        Assert.Equal("売棚容量不足", Answer(Sub() Drag(Fm.bukiko1.buki0, Fm.bukiko1.narabe)))
        Assert.Equal("朧月", Buki(0).Name)

        ' Discarding blanks the labels and sets WNO and Hyouka to zero.
        Drag(Fm.bukiko1.buki0, Fm.bukiko1.poi)
        Assert.Equal("", Fm.bukiko1.buki0.Text)
        Assert.Equal("", Fm.bukiko1.bukisyu0.Text)
        Assert.Equal(0, CLng(Buki(0).WNO))
        Assert.Equal(0, Buki(0).Hyouka)
        Hover(Fm.ready.Wselect)
        ' With slot 0 empty, the ready list shows なし first.
        Assert.Equal("なし", Fm.ready.Wselect.Items(0))
        ' A cleared selection, as when a fight starts, leaves the weapon figures blank.
        Fm.ready.Wselect.SelectedIndex = 0
        Fm.ready.Wselect.SelectedIndex = -1
        Assert.Equal("", Fm.ready.Rbukisyu.Text)
    End Sub
End Class
