''' <summary>
''' Tests the forge from choosing stock to a named weapon, with each test starting from NewGame.
''' Choose writes the ore, the material and a stack of 5 into the stores, then repeats the clicks,
''' hovers and drops the forms use to pick them, so kaji1 ends up holding both. Each test then sets
''' the weapon kind and presses sakusei. The tests check the attack from the mix, the stock that is
''' used up, and three refusals that leave the ore in store.
''' </summary>
Public Class ForgeTests
    ''' <summary>Picks an ore in kouko1 and a material in sozaiko1 the way the forge's buttons lead there.</summary>
    Private Sub Choose(ore As String, material As String, count As String)
        Fm.kouko1.kou0.Text = ore
        Fm.sozaiko1.so0.Text = material
        ' Every call resets the stack to 5, so the counts asserted later are taken from 5.
        Fm.sozaiko1.ko0.Text = "5"
        Click(Fm.kaji1.stonesel)
        ' A click on the ore or the material ends as a drop on itself that carries no data.
        Hover(Fm.kouko1.kou0)
        Drop(Fm.kouko1.kou0, Nothing)
        Click(Fm.kaji1.sub1sel)
        Hold(Fm.sozaiko1, "Btn2", Fm.sozaiko1.ko0)
        Hover(Fm.sozaiko1.so0)
        Drop(Fm.sozaiko1.so0, Nothing)
        ' The count goes in last, once the material slot has been picked.
        Fm.kaji1.s1ko.Text = count
    End Sub

    <Fact>
    Sub ForgingMakesANamedWeaponFromTheStock()
        NewGame()
        Fm.main1.Show()
        Click(Fm.main1.kajiba)
        Choose("鉄鉱石", "鉄くず", "3")
        Assert.True(Fm.kaji1.Visible)
        Assert.Equal("鉄鉱石", Fm.kaji1.mainstone.Text)
        Assert.Equal("1.15", Fm.kaji1.sumW.Text)
        Fm.kaji1.syurui.Text = "短刀"
        Click(Fm.kaji1.sakusei)
        Assert.True(Fm.kansei.Visible)
        Assert.Equal("短刀", Fm.kansei.KBukisyu.Text)
        Assert.Equal("180", Fm.kansei.kou.Text)
        ' One forge uses the only ore, takes 3 of the 5 scrap (leaving 2) and empties the forge's
        ' main stone slot.
        Assert.Equal("", Fm.kouko1.kou0.Text)
        Assert.Equal("2", Fm.sozaiko1.ko0.Text)
        Assert.Equal("", Fm.kaji1.mainstone.Text)
        Hover(Fm.kansei)
        Fm.kansei.Wname.Text = "初打ち"
        Click(Fm.kansei.ok)
        Assert.Equal("初打ち", Buki(0).Name)
        Assert.Equal("初打ち", Fm.bukiko1.buki0.Text)
        Assert.True(Kin > 100)
        Assert.True(Fm.main1.Visible)
    End Sub

    ''' <summary>The ore gives only what the furnace reaches; materials add hardness and the last of a row blanks it.</summary>
    <Fact>
    Sub TheFurnaceMustReachTheHardnessOfTheMix()
        NewGame()
        ' At furnace level 2 a short blade with no material gets 180.
        YokouLV = 2
        Fm.kaji1.Show()
        Choose("鋼鉄石", "鉄くず", "0")
        Fm.kaji1.syurui.Text = "短刀"
        Click(Fm.kaji1.sakusei)
        Assert.Equal("180", Fm.kansei.kou.Text)
        ' A count of 5 uses the whole stack, so so0 is blanked.
        Choose("鋼鉄石", "鉄くず", "5")
        Fm.kaji1.syurui.Text = "短刀"
        Fm.kaji1.do25.Checked = True
        Click(Fm.kaji1.sakusei)
        Assert.Equal("300", Fm.kansei.kou.Text)
        Assert.Equal("", Fm.sozaiko1.so0.Text)
        ' At level 7, Maskdo is checked only after the form has been hidden and shown again.
        YokouLV = 7
        Choose("鋼鉄石", "鉄くず", "5")
        Fm.kaji1.syurui.Text = "短刀"
        Fm.kaji1.Hide()
        Fm.kaji1.Show()
        Assert.True(Fm.kaji1.Maskdo.Visible)
        Fm.kaji1.manual.Checked = True
        ' A manual furnace setting of 300 on the same mix gives 330.
        Fm.kaji1.Maskdo.Text = "300"
        Click(Fm.kaji1.sakusei)
        Assert.Equal("330", Fm.kansei.kou.Text)
    End Sub

    <Fact>
    Sub ForgingIsRefusedWithoutOreStockOrRoom()
        NewGame()
        Fm.kaji1.Show()
        Fm.kaji1.syurui.Text = "短刀"
        ' With no ore chosen, the first refusal comes before any stock is checked.
        Assert.Equal("設定不完全", Answer(Sub() Click(Fm.kaji1.sakusei)))
        Choose("鉄鉱石", "鉄くず", "6")
        Fm.kaji1.syurui.Text = "短刀"
        ' Asking for 6 from a stack of 5 is refused.
        Assert.Equal("素材不足", Answer(Sub() Click(Fm.kaji1.sakusei)))
        Fm.kaji1.s1ko.Text = "1"
        ' Every slot from 0 to BukiY - 1 gets a name, so no room is left for a new weapon.
        For n = 0 To BukiY - 1
            Buki(n).Name = "刀" & n
        Next
        Assert.Equal("武器庫容量限界", Answer(Sub() Click(Fm.kaji1.sakusei)))
        Assert.Equal("鉄鉱石", Fm.kouko1.kou0.Text)
    End Sub
End Class
