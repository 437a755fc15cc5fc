''' <summary>
''' Plays a new game from the title form: confirming settings before a name is typed must raise the
''' 設定不完全 box, while confirming with a name opens the main form.
''' </summary>
Public Class TitleTests
    <Fact>
    Sub NewGameNeedsANameAndOpensTheMenuWithIt()
        NewGame()
        Fm.title.Show()
        Click(Fm.title.Newgame)
        Assert.True(Fm.settei.Visible)
        Assert.Contains("鍛冶", Fm.settei.RichTextBox1.Text)
        ' Answer closes that modal box with OK and returns its caption.
        Assert.Equal("設定不完全", Answer(Sub() Click(Fm.settei.ok)))
        Fm.settei.namaeText.Text = "鍛冶屋"
        Click(Fm.settei.ok)
        Assert.True(Fm.main1.Visible)
        Assert.Equal("鍛冶屋", Fm.main1.namae.Text)
    End Sub
End Class
