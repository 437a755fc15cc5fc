''' <summary>
''' Tests how stock enters the stores and the forge. It covers an aurora stone's weight, buying into
''' a material store that has been enlarged, random scrap from mining topping up a set stack, and
''' the name shown before the bandit mine fight.
''' </summary>
Public Class StockAndMineTests
    <Fact>
    Sub AuroraStoneWeighsThirtyInTheForge()
        NewGame()
        Fm.kouko1.kou0.Text = "極光石"
        ' Dragging the ore onto its own slot picks it for the forge.
        Drag(Fm.kouko1.kou0, Fm.kouko1.kou0)
        Assert.Equal("30", Fm.kaji1.MW.Text)
    End Sub

    <Fact>
    Sub ExpandedMaterialStoreTakesAndTopsUpItsSlots()
        NewGame()
        Fm.main1.sikin.Text = 100000
        Hover(Fm.kakutyo.sokaku)
        ' The store is enlarged before buying, so three purchases fill so0 to so2.
        Click(Fm.kakutyo.sokaku)
        Click(Fm.main1.orosik)
        For i = 0 To 2
            Fm.orosi.SList.SelectedIndex = i
            Answer(Sub() Click(Fm.orosi.Sbuy))
        Next
        Assert.Equal("軽石", Fm.sozaiko1.so2.Text)

        ' A lot bought when so3 already holds the same material is added to that stack: 10 plus 10
        ' is 20.
        Fm.sozaiko1.so3.Text = "ダイヤ" : Fm.sozaiko1.ko3.Text = 10
        Fm.orosi.SList.SelectedIndex = 3
        Answer(Sub() Click(Fm.orosi.Sbuy))
        Assert.Equal("20", Fm.sozaiko1.ko3.Text)

        ' Mining gives scrap three times in ten, 1 to 10 of it; the scrap tops up so3 the same
        ' way, and a stack of 90 takes what was found, so it seldom reaches 99.
        Fm.sozaiko1.so0.Text = "" : Fm.sozaiko1.so3.Text = "鉄くず"
        Dim stacks As New List(Of Double)
        ' There are at most 300 tries, stopping after five scrap results, since mining yields
        ' scrap only some of the time.
        For t = 1 To 300
            Fm.kouko1.kou0.Text = "" : Fm.sozaiko1.ko3.Text = 90
            Threading.Thread.Sleep(20)
            Answer(Sub() Click(Fm.saikutu1.tetu1))
            If Fm.result.get1.Text.StartsWith("鉄くず") Then stacks.Add(Val(Fm.sozaiko1.ko3.Text))
            If stacks.Count = 5 Then Exit For
        Next
        Assert.All(stacks, Sub(k) Assert.InRange(k, 91, 99))
        Assert.Contains(stacks, Function(k) k < 99)
    End Sub

    <Fact>
    Sub BanditMineShowsThePlayersName()
        NewGame()
        Buki(0).Name = "朧月"
        Click(Fm.saikutu1.tetu2)
        ' Rname shows テスト, not the name given to weapon 0.
        Assert.Equal("テスト", Fm.ready.Rname.Text)
    End Sub
End Class
