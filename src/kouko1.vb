''' <summary>
''' Runs the ore-storage screen, where a row of labels each shows one ore name. Pressing an ore
''' label starts a drag of its text: dropping it on any ore label, including the same one on a plain
''' click, makes it the forge's main ore and returns to the forge screen, while dropping it on the
''' discard label empties that label. Hovering highlights a label and shows its help text. The
''' handlers share one field holding the last hovered, pressed or clicked label.
''' </summary>
Public Class kouko1
    ''' <summary>
    ''' Set by the hover, press and click handlers; the leave and drop handlers read it, so it must
    ''' be assigned before them.
    ''' </summary>
    Dim Btn As Label

    ''' <summary>
    ''' Both back labels share this handler and dispatch on their text, so changing either label's
    ''' text without matching it here stops navigation.
    ''' </summary>
    Private Sub kcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kcancel.Click, scancel.Click
        Btn = DirectCast(sender, Label)
        Select Case Btn.Text
            Case "倉庫メニューに戻る"
                soko1.Show()
                ' The next screen takes this form's position so that switching screens keeps the
                ' window in place.
                soko1.Location = Me.Location
                Me.Hide()
            Case "鍛冶場に戻る"
                kaji1.Show()
                kaji1.Location = Me.Location
                Me.Hide()
        End Select
    End Sub

    Private Sub kouko1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Hovering the form background restores the general guide text that label hovers replace.
        help.Text = "鉱石倉庫です。クリックで選択することで、その鉱石を選択して鍛冶場に向かいます。鉱石を「捨てる」にドラッグアンドドロップすると処分します。"
    End Sub


    '以下ドラッグアンドドロップ関連

    Private Sub poi_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragDrop
        ' The ore the forge is using is never discarded; discarding empties the label text rather
        ' than removing the label. Only a drop carrying the held label's text is that label's drag.
        If Btn IsNot Nothing AndAlso e.Data.GetData(GetType(String)) = Btn.Text AndAlso kaji1.mainstone.Text <> Btn.Text Then
            ' With its text emptied, the label matches no help case on hover and is skipped by the
            ' ore-drop handler.
            Btn.Text = ""
        End If
    End Sub

    Private Sub kou0_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles kou0.DragDrop, kou1.DragDrop, kou2.DragDrop, kou3.DragDrop, kou4.DragDrop, kou5.DragDrop, kou6.DragDrop, kou7.DragDrop, kou8.DragDrop, kou9.DragDrop, kou10.DragDrop, kou11.DragDrop, kou12.DragDrop, kou13.DragDrop, kou14.DragDrop, kou15.DragDrop
        ' Skips labels emptied by discarding, and drops that carry other text than the held label's
        ' (a click's drop carries no data under Mono).
        If Btn IsNot Nothing AndAlso Btn.Text <> "" AndAlso (e.Data Is Nothing OrElse e.Data.GetData(GetType(String)) = Btn.Text) Then
            kaji1.mainstone.Text = Btn.Text
            ' The normal and rare kinds of an ore share the same even index into Kouseki, so
            ' "ミスリル（レア）" uses Kouseki(4).SWeight. Text matching no case leaves MW as it was.
            Select Case Btn.Text
                Case "鉄鉱石", "鉄鉱石（レア）"
                    kaji1.MW.Text = Kouseki(0).SWeight
                Case "鋼鉄石", "鋼鉄石（レア）"
                    kaji1.MW.Text = Kouseki(2).SWeight
                Case "ミスリル", "ミスリル（レア）"
                    kaji1.MW.Text = Kouseki(4).SWeight
                Case "オリハルコン", "オリハルコン（レア）"
                    kaji1.MW.Text = Kouseki(6).SWeight
                Case "アダマンタイト", "アダマンタイト（レア）"
                    kaji1.MW.Text = Kouseki(8).SWeight
                Case "クリスタル", "クリスタル（レア）"
                    kaji1.MW.Text = Kouseki(10).SWeight
                Case "黒曜石", "黒曜石（レア）"
                    kaji1.MW.Text = Kouseki(12).SWeight
                Case "極光石"
                    kaji1.MW.Text = Kouseki(14).SWeight
            End Select
            ' Recomputes the forge's total weight from the main ore and two other slot weights;
            ' for example, "12", "3" and "5" give 20, stored back as text.
            kaji1.sumW.Text = Val(kaji1.MW.Text) + Val(kaji1.S1W.Text) + Val(kaji1.S2W.Text)
            ' Moves to the forge only after the ore and weights are set.
            kaji1.Show()
            kaji1.Location = Me.Location
            Me.Hide()
        End If
    End Sub

    Private Sub kou0_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
        kou0.DragEnter, kou1.DragEnter, kou2.DragEnter, kou3.DragEnter, kou4.DragEnter, kou5.DragEnter, kou6.DragEnter, kou7.DragEnter, kou8.DragEnter, kou9.DragEnter _
        , kou10.DragEnter, kou11.DragEnter, kou12.DragEnter, kou13.DragEnter, kou14.DragEnter, kou15.DragEnter
        ' Without a Move effect here, the drop is refused and the drop handler is never raised.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub kou0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        kou0.MouseDown, kou1.MouseDown, kou2.MouseDown, kou3.MouseDown, kou4.MouseDown, kou5.MouseDown, kou6.MouseDown, kou7.MouseDown, kou8.MouseDown, kou9.MouseDown _
        , kou10.MouseDown, kou11.MouseDown, kou12.MouseDown, kou13.MouseDown, kou14.MouseDown, kou15.MouseDown
        Btn = DirectCast(sender, Label)
        ' DoDragDrop does not return until the drag ends, so a press and release on the same label
        ' drops onto that label and selects its ore.
        Btn.DoDragDrop(Btn.Text, DragDropEffects.Move)
    End Sub

    Private Sub poi_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragEnter
        ' Accepting the drag lets the discard handler run.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub kou0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        kou0.MouseLeave, kou1.MouseLeave, kou2.MouseLeave, kou3.MouseLeave, kou4.MouseLeave, kou5.MouseLeave, kou6.MouseLeave, kou7.MouseLeave, kou8.MouseLeave, kou9.MouseLeave _
        , kou10.MouseLeave, kou11.MouseLeave, kou12.MouseLeave, kou13.MouseLeave, kou14.MouseLeave, kou15.MouseLeave, kcancel.MouseLeave, scancel.MouseLeave, poi.MouseLeave
        ' Undoes the gray that the hover handler gives the label now stored in Btn.
        Btn.BackColor = Color.Black
    End Sub



    Private Sub kou0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        kou0.MouseMove, kou1.MouseMove, kou2.MouseMove, kou3.MouseMove, kou4.MouseMove, kou5.MouseMove, kou6.MouseMove, kou7.MouseMove, kou8.MouseMove, kou9.MouseMove _
        , kou10.MouseMove, kou11.MouseMove, kou12.MouseMove, kou13.MouseMove, kou14.MouseMove, kou15.MouseMove, kcancel.MouseMove, scancel.MouseMove, poi.MouseMove
        ' Hovering also updates Btn, so the label last hovered is the one that the leave handler
        ' recolors.
        Btn = DirectCast(sender, Label)
        Btn.BackColor = Color.Gray
        ' Help is chosen by the label's text; emptied labels and other text match no case and
        ' leave the previous help shown.
        Select Case Btn.Text
            Case "鉄鉱石"
                help.Text = "最も一般的な鉱石。重量が軽く扱いやすいが硬度は低く、鉱石単体での強力な武器の作成は難しい。"
            Case "鉄鉱石（レア）"
                help.Text = "鉄鉱石の中でも特に状態の良いもの。素材との組み合わせによって強力な武器の作成が期待できる。"
            Case "鋼鉄石"
                help.Text = "一般的には高級品に使われる鉱石。ある程度、溶鉱炉設備が整っていないと素材の良さを引き出すのは難しい。"
            Case "鋼鉄石（レア）"
                help.Text = "鋼鉄石の中でも特に状態の良いもの。全ての武器種に適した万能素材と言える。"
            Case "ミスリル"
                help.Text = "一般にはほとんど流通していない鉱石。重量があるので大型武器種の作製に向いている。"
            Case "ミスリル（レア）"
                help.Text = "ミスリルの中でも特に状態の良いもの。上質な溶鉱炉設備があればより強力な武器の作製が期待できる。"
            Case "オリハルコン"
                help.Text = "軽さと硬さを両立した夢の鉱石。強力な小型武器の作製に力を発揮しそうだ。"
            Case "オリハルコン（レア）"
                help.Text = "オリハルコンの中でも特に状態の良いもの。恐るべき力を秘めた小型武器が開発できるかもしれない。"
            Case "アダマンタイト"
                help.Text = "驚きの硬度と重量を誇る鉱石。例え強力な武器を作成できても、かなりの筋力がなければ扱うのは難しいだろう。"
            Case "アダマンタイト（レア）"
                help.Text = "アダマンタイトの中でも特に状態の良いもの。生半可な溶鉱炉では通用しないほどの硬度を誇る。"
            Case "クリスタル"
                help.Text = "鉱石というより宝石に近い。扱いは極めて難しいが、強力で軽く、美しい武器が作製できるかもしれない。"
            Case "クリスタル（レア）"
                help.Text = "クリスタルの中でも特に状態の良いもの。熟練した職人でなければ完璧な加工は難しい。"
            Case "黒曜石"
                help.Text = "存在が確認されている鉱石の中で最も硬く、重い鉱石。この鉱石で作られた大型武器種はとてつもない高値がつく。"
            Case "黒曜石（レア）"
                help.Text = "黒曜石の中でも特に状態の良いもの。この鉱石と最高の設備と最高の職人が揃った時、最高の武器は誕生するだろう。"
            Case "極光石"
                help.Text = "常に強い光を放ち続ける謎の鉱石。はっきりしていることは、この鉱石を加工できる人間は世界でも数えるほどしかいないということである。"
            Case "倉庫メニューに戻る"
                help.Text = "倉庫メニューに戻ります。"
            Case "鍛冶場に戻る"
                help.Text = "鍛冶場に戻ります。"
            Case "捨てる"
                help.Text = "ドラッグアンドドロップで不要な鉱石を捨てることができます。ただし、鍛冶場で選択しているのと同じ鉱石は捨てることができません。"
        End Select
    End Sub
End Class
