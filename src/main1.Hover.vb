' Gives the main menu its hover feedback and keeps the form's status display current. The ten menu
' buttons share one MouseMove handler and one MouseLeave handler, linked through the class field
' Btn: moving over a button stores it in Btn, greys it and shows its help text, and leaving turns
' whatever Btn holds back to black and clears the help. Moving over the bare form puts up the
' general menu help instead. It also copies the stats to their labels, sets which kaji1 controls
' are usable for the current YokouLV, and shows the weekly upkeep worked out from that level plus
' the Buki, Kou, Sozai and Uri counts.
Partial Public Class main1

    ''' <summary>
    ''' Handles all ten buttons. It resets Btn rather than sender, so it relies on the move handler
    ''' having already stored the button being left.
    ''' </summary>
    Private Sub kajiba_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tougijyo.MouseLeave, saikutu.MouseLeave, kajiba.MouseLeave, soko.MouseLeave, sisetu.MouseLeave, uridana.MouseLeave, save.MouseLeave, rodo.MouseLeave, orosik.MouseLeave, neru.MouseLeave
        ' Black is the resting colour, undoing the grey that the move handler gives a hovered
        ' button.
        Btn.BackColor = Color.Black
        help.Text = ""
    End Sub

    ''' <summary>
    ''' Fires on every pointer movement over a button, not only on entry, so the colour and help
    ''' text are set again and again while the pointer stays on it.
    ''' </summary>
    Private Sub saikutu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tougijyo.MouseMove, saikutu.MouseMove, kajiba.MouseMove, soko.MouseMove, sisetu.MouseMove, uridana.MouseMove, save.MouseMove, rodo.MouseMove, orosik.MouseMove, neru.MouseMove
        ' Keeps the hovered button in the shared Btn field so the leave handler knows which one to
        ' reset. The sender is assigned without a cast, so it must be a control type that Btn can
        ' hold.
        Btn = sender
        Btn.BackColor = Color.Gray
        ' The help text is chosen by the button's caption, not by which control raised the event.
        ' A caption that is renamed, or one with no case here, leaves help.Text as the previous
        ' handler left it.
        Select Case Btn.Text
            Case "鉱石採掘"
                help.Text = "武器を作るための鉱石を掘りにいきます。"
            Case "闘技場"
                help.Text = "闘技場で戦います。勝利すれば賞金と店の知名度を得ることができます。また、「鍛冶工房　四季折々」から武器を買うこともできます。"
            Case "鍛冶場"
                help.Text = "鉱石と溶鉱炉を利用して、新たに武器を製作します。"
            Case "倉庫"
                help.Text = "現在所持している鉱石や武器を確認できます。店の売り棚に移動するときもここから行います。"
            Case "卸問屋"
                help.Text = "卸問屋から武器を作製するときに使う鉱石や素材を仕入れることができます。"
            Case "店の売棚"
                help.Text = "現在、店の売り棚に陳列されている武器を確認します。"
            Case "施設拡張"
                help.Text = "資金を消費することで、溶鉱炉や倉庫などを拡張できます。"
            Case "店番する"
                help.Text = "武器を売ることに専念して、次の週に進みます。知名度の低下を抑え、武器の販売確率が上がります。"
            Case "セーブ"
                help.Text = "現在のゲーム状況を記録します。既にあるデータの上書きになるので注意してください。"
            Case "ロード"
                help.Text = "現在のゲームデータを破棄して、セーブしてあるデータを読み込みます。"

        End Select
    End Sub

    ''' <summary>
    ''' This runs whenever the pointer moves over the form's background and refreshes the stats
    ''' and upkeep shown; kansei and kakutyo also write them when the values change.
    ''' </summary>
    Private Sub main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Replaces any button help with the general menu prompt whenever the pointer is over the
        ' form itself rather than over a button.
        help.Text = "メインメニューです。左側のメニューから実行したいコマンドを選択してください。"
        ' Copies the four stat values into their labels on each movement, so the labels catch any
        ' change the next time the pointer crosses the form.
        kinryoku.Text = Kin
        gijyutu.Text = Gi
        tairyoku.Text = Tai
        syunbin.Text = Syun
        ' Declared inside the handler, so it starts at 0 on each call and keeps only the base
        ' upkeep picked for this YokouLV.
        Dim yijihi As Integer
        ' Each level sets every listed kaji1 control, so the result never depends on the previous
        ' level; options unlock cumulatively. Any value outside 1 to 7 leaves the kaji1 controls
        ' as they were and yijihi at 0.
        Select Case YokouLV
            ' Level 1 disables every listed kaji1 option and hides both mask controls. Each higher
            ' case turns more of the do options on, in ascending order.
            Case 1
                yijihi = 100
                kaji1.do20.Enabled = False
                kaji1.do25.Enabled = False
                kaji1.do30.Enabled = False
                kaji1.do35.Enabled = False
                kaji1.do40.Enabled = False
                kaji1.do45.Enabled = False
                kaji1.do50.Enabled = False
                kaji1.sub2.Enabled = False
                kaji1.s2ko.Enabled = False
                kaji1.do55.Enabled = False
                kaji1.do60.Enabled = False
                kaji1.do70.Enabled = False
                kaji1.do80.Enabled = False
                kaji1.do90.Enabled = False
                kaji1.do100.Enabled = False
                kaji1.manual.Enabled = False
                kaji1.Maskdo.Visible = False
                kaji1.maskdo2.Visible = False
            Case 2
                yijihi = 200
                kaji1.do20.Enabled = True
                kaji1.do25.Enabled = True
                kaji1.do30.Enabled = False
                kaji1.do35.Enabled = False
                kaji1.do40.Enabled = False
                kaji1.do45.Enabled = False
                kaji1.do50.Enabled = False
                kaji1.sub2.Enabled = False
                kaji1.s2ko.Enabled = False
                kaji1.do55.Enabled = False
                kaji1.do60.Enabled = False
                kaji1.do70.Enabled = False
                kaji1.do80.Enabled = False
                kaji1.do90.Enabled = False
                kaji1.do100.Enabled = False
                kaji1.manual.Enabled = False
                kaji1.Maskdo.Visible = False
                kaji1.maskdo2.Visible = False
            Case 3
                yijihi = 300
                kaji1.do20.Enabled = True
                kaji1.do25.Enabled = True
                kaji1.do30.Enabled = True
                kaji1.do35.Enabled = True
                kaji1.do40.Enabled = False
                kaji1.do45.Enabled = False
                kaji1.do50.Enabled = False
                kaji1.sub2.Enabled = False
                kaji1.s2ko.Enabled = False
                kaji1.do55.Enabled = False
                kaji1.do60.Enabled = False
                kaji1.do70.Enabled = False
                kaji1.do80.Enabled = False
                kaji1.do90.Enabled = False
                kaji1.do100.Enabled = False
                kaji1.manual.Enabled = False
                kaji1.Maskdo.Visible = False
                kaji1.maskdo2.Visible = False
            ' Level 4 enables do40 through do50 together with sub2 and s2ko, which stay off below
            ' this level.
            Case 4
                yijihi = 500
                kaji1.do20.Enabled = True
                kaji1.do25.Enabled = True
                kaji1.do30.Enabled = True
                kaji1.do35.Enabled = True
                kaji1.do40.Enabled = True
                kaji1.do45.Enabled = True
                kaji1.do50.Enabled = True
                kaji1.sub2.Enabled = True
                kaji1.s2ko.Enabled = True
                kaji1.do55.Enabled = False
                kaji1.do60.Enabled = False
                kaji1.do70.Enabled = False
                kaji1.do80.Enabled = False
                kaji1.do90.Enabled = False
                kaji1.do100.Enabled = False
                kaji1.manual.Enabled = False
                kaji1.Maskdo.Visible = False
                kaji1.maskdo2.Visible = False
            Case 5
                yijihi = 1000
                kaji1.do20.Enabled = True
                kaji1.do25.Enabled = True
                kaji1.do30.Enabled = True
                kaji1.do35.Enabled = True
                kaji1.do40.Enabled = True
                kaji1.do45.Enabled = True
                kaji1.do50.Enabled = True
                kaji1.sub2.Enabled = True
                kaji1.s2ko.Enabled = True
                kaji1.do55.Enabled = True
                kaji1.do60.Enabled = True
                kaji1.do70.Enabled = True
                kaji1.do80.Enabled = False
                kaji1.do90.Enabled = False
                kaji1.do100.Enabled = False
                kaji1.manual.Enabled = False
                kaji1.Maskdo.Visible = False
                kaji1.maskdo2.Visible = False
            ' Level 6 enables do80, do90 and do100, so every do option is usable here, while
            ' manual and the masks stay off.
            Case 6
                yijihi = 3000
                kaji1.do20.Enabled = True
                kaji1.do25.Enabled = True
                kaji1.do30.Enabled = True
                kaji1.do35.Enabled = True
                kaji1.do40.Enabled = True
                kaji1.do45.Enabled = True
                kaji1.do50.Enabled = True
                kaji1.sub2.Enabled = True
                kaji1.s2ko.Enabled = True
                kaji1.do55.Enabled = True
                kaji1.do60.Enabled = True
                kaji1.do70.Enabled = True
                kaji1.do80.Enabled = True
                kaji1.do90.Enabled = True
                kaji1.do100.Enabled = True
                kaji1.manual.Enabled = False
                kaji1.Maskdo.Visible = False
                kaji1.maskdo2.Visible = False
            ' Level 7 is the only level that enables manual and makes Maskdo and maskdo2 visible.
            Case 7
                yijihi = 5000
                kaji1.do20.Enabled = True
                kaji1.do25.Enabled = True
                kaji1.do30.Enabled = True
                kaji1.do35.Enabled = True
                kaji1.do40.Enabled = True
                kaji1.do45.Enabled = True
                kaji1.do50.Enabled = True
                kaji1.sub2.Enabled = True
                kaji1.s2ko.Enabled = True
                kaji1.do55.Enabled = True
                kaji1.do60.Enabled = True
                kaji1.do70.Enabled = True
                kaji1.do80.Enabled = True
                kaji1.do90.Enabled = True
                kaji1.do100.Enabled = True
                kaji1.manual.Enabled = True
                kaji1.Maskdo.Visible = True
                kaji1.maskdo2.Visible = True
        End Select
        ' Upkeep is the level's base plus 10 for each unit of BukiY, KouY, SozaiY and UriY. For
        ' example, YokouLV 3 with BukiY 2, KouY 1, SozaiY 0 and UriY 4 gives 300 + 20 + 10 + 0 +
        ' 40 = 370. The whole number is converted to text for the label.
        ijihi.Text = yijihi + BukiY * 10 + KouY * 10 + SozaiY * 10 + UriY * 10
    End Sub

End Class
