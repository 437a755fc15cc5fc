''' <summary>
''' Tests the main menu's side screens. These are saving and loading, safe mining and the week
''' report, buying from the wholesaler, enlarging the furnace, and discarding from the stores and
''' the shelf. Each test starts from NewGame. Each test sets labels and globals such as Kin, Buki
''' and YokouLV directly, and then drives the screens by clicking. The save test shares one file
''' under the user's application data. It deletes that file first, so Loadgame starts with nothing
''' to load.
''' </summary>
Public Class MenuTests
    <Fact>
    Sub SaveThenLoadOrContinueRestoresTheGame()
        NewGame()
        Dim dat = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "shikohuri", "dat.txt")
        IO.File.Delete(dat)
        ' With the file gone, Loadgame refuses instead of opening the game.
        Assert.Equal("セーブデータなし", Answer(Sub() Click(Fm.title.Loadgame)))
        Fm.main1.sikin.Text = "1234"
        Kin = 321
        Buki(0).Name = "初打ち" : Buki(0).WType = "短刀" : Buki(0).AttackP = 180 : Buki(0).WNO = 1
        Fm.bukiko1.buki0.Text = "初打ち"
        Fm.kouko1.kou0.Text = "鉄鉱石"
        YokouLV = 3
        Assert.Equal("セーブ", Answer(Sub() Click(Fm.main1.save)))
        ' A save always writes 276 lines, so this count changes whenever the save layout does.
        Assert.Equal(276, IO.File.ReadAllLines(dat).Length)
        ' These values are overwritten so that the load has to bring back each one.
        Fm.main1.sikin.Text = "0" : Kin = 1 : Buki(0).Name = "" : YokouLV = 1
        Assert.Equal("ロード", Answer(Sub() Click(Fm.main1.rodo)))
        Assert.Equal("1234", Fm.main1.sikin.Text)
        Assert.Equal(321, Kin)
        Assert.Equal("初打ち", Buki(0).Name)
        ' After a fresh NewGame the title's Loadgame reads the same file and goes on to main1.
        NewGame()
        Click(Fm.title.Loadgame)
        Assert.True(Fm.main1.Visible)
        Assert.Equal(180, Buki(0).AttackP)
        Assert.Equal("鉄鉱石", Fm.kouko1.kou0.Text)
        Assert.Equal(3, YokouLV)
        Fm.kaji1.Show()
        ' The restored furnace level 3 is enough to enable do35.
        Assert.True(Fm.kaji1.do35.Enabled)
    End Sub

    <Fact>
    Sub SafeMiningYieldsIronAndTheWeekReportMovesTheWeekOn()
        NewGame()
        Fm.main1.Show()
        Hover(Fm.main1)
        Click(Fm.main1.saikutu)
        Click(Fm.saikutu1.tetu1)
        Assert.True(Fm.result.Visible)
        Assert.StartsWith("鉄", Fm.result.get1.Text)
        ' A safe mine yields either ore or scrap, so only one of the two stores needs to have
        ' changed.
        Assert.True(Fm.kouko1.kou0.Text = "鉄鉱石" Or Fm.sozaiko1.so0.Text = "鉄くず")
        Click(Fm.result.ok)
        Assert.Equal("2", Fm.main1.syu.Text)
        ' The report moves the week on to 2 and lets the funds drop below zero.
        Assert.Equal("-390", Fm.main1.sikin.Text)
    End Sub

    <Fact>
    Sub TheWholesalerSellsOreAndMaterialsForMoney()
        NewGame()
        Fm.main1.sikin.Text = "5000"
        Fm.main1.Show()
        Click(Fm.main1.orosik)
        Fm.orosi.KList.SelectedIndex = 0
        Assert.Equal("購入確認", Answer(Sub() Click(Fm.orosi.Kbuy)))
        Fm.orosi.SList.SelectedIndex = 0
        Answer(Sub() Click(Fm.orosi.Sbuy))
        Assert.Equal("鉄鉱石", Fm.kouko1.kou0.Text)
        Assert.Equal("鉄くず", Fm.sozaiko1.so0.Text)
        Assert.Equal("10", Fm.sozaiko1.ko0.Text)
        ' 5000 less 3900 is 1100, paid for one ore and a lot of ten scrap.
        Assert.Equal("3900", Fm.main1.sikin.Text)
        ' Only 4 of a lot fit on 95, and only they are paid for.
        Fm.sozaiko1.ko0.Text = "95"
        Assert.Equal("素材倉庫容量限界", Answer(Sub() Click(Fm.orosi.Sbuy)))
        Assert.Equal("99", Fm.sozaiko1.ko0.Text)
        ' 3900 less 3860 is 40 for the 4 that fit, which is 10 each.
        Assert.Equal("3860", Fm.main1.sikin.Text)
    End Sub

    <Fact>
    Sub ExpandingTheFurnaceCostsMoneyAndUnlocksTemperatures()
        NewGame()
        Fm.main1.sikin.Text = "65000"
        Fm.main1.Show()
        Click(Fm.main1.sisetu)
        ' Three expansions take YokouLV from its starting level to 4 and cost 60000 of the 65000.
        ' That leaves 5000, which is too little for a fourth.
        For i = 1 To 3
            Hover(Fm.kakutyo.youkaku)
            Click(Fm.kakutyo.youkaku)
        Next
        Assert.Equal(4, YokouLV)
        Assert.Equal("5000", Fm.main1.sikin.Text)
        Assert.True(Fm.kaji1.do50.Enabled)
        Hover(Fm.kakutyo.youkaku)
        Assert.Equal("資金不足", Answer(Sub() Click(Fm.kakutyo.youkaku)))
        ' The エーテル溶鉱炉 costs the 500 a week that the screen shows, plus 90 for the stores.
        Click(Fm.kakutyo.cancel)
        Assert.Equal("590", Fm.main1.ijihi.Text)
    End Sub

    <Fact>
    Sub StoresAndTheShelfDiscardWhatIsDroppedOnTheBin()
        NewGame()
        Fm.main1.Show()
        Click(Fm.main1.soko)
        Click(Fm.soko1.kouko)
        Fm.kouko1.kou0.Text = "鉄鉱石"
        ' Text dropped from another program discards nothing and selects nothing.
        Hover(Fm.kouko1.kcancel)
        ' Both drops carry outside text, so the store's cancel button keeps its forge caption.
        Drop(Fm.kouko1.poi, "外の文字")
        Drop(Fm.kouko1.kou0, "外の文字")
        Assert.Equal("鍛冶場に戻る", Fm.kouko1.kcancel.Text)
        Assert.Equal("", Fm.kaji1.mainstone.Text)
        ' Only a drag that starts inside the store empties the slot.
        Drag(Fm.kouko1.kou0, Fm.kouko1.poi)
        Assert.Equal("", Fm.kouko1.kou0.Text)
        ' The material store and the shelf still hold the label of a finished drag.
        Fm.sozaiko1.so0.Text = "軽石" : Fm.sozaiko1.ko0.Text = "10"
        Hold(Fm.sozaiko1, "Btn2", Fm.sozaiko1.ko0)
        Hover(Fm.sozaiko1.so0)
        Drop(Fm.sozaiko1.so0, "外の文字")
        Drop(Fm.sozaiko1.poi, "外の文字")
        Assert.Equal("10", Fm.sozaiko1.ko0.Text)
        Assert.Equal("", Fm.kaji1.sub1.Text)
        Drag(Fm.sozaiko1.so0, Fm.sozaiko1.poi)
        Assert.Equal("", Fm.sozaiko1.ko0.Text)
        ' The shelf reads Mise and Nedan when it opens, so they are set before uridana is clicked.
        Mise(1) = "霞" : Nedan(1) = 50
        Click(Fm.main1.uridana)
        Assert.Equal("霞", Fm.misedana.Mbuki1.Text)
        Hold(Fm.misedana, "Btn", Fm.misedana.Mbuki1)
        Drop(Fm.misedana.poi, "外の文字")
        Assert.Equal("霞", Mise(1))
        Drag(Fm.misedana.Mbuki1, Fm.misedana.poi)
        Assert.Equal("", Mise(1))
        Assert.Equal("", Fm.misedana.Mkati1.Text)
    End Sub
End Class
