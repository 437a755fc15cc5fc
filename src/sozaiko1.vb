''' <summary>
''' Runs a material storeroom: sixteen material labels, so0 to so15, each paired with a count label,
''' ko0 to ko15, and two labels that switch back to soko1 or kaji1. Hovering highlights a label and
''' shows help text. Pressing a material starts a drag that carries its name. Dropping it on any
''' material label, including its own when a press is simply released, puts it into a forge slot on
''' kaji1 and opens kaji1. Dropping it on poi clears the row. The shared fields Btn and Btn2 carry
''' the pressed material between the press and drop handlers.
''' </summary>
Public Class sozaiko1
    ''' <summary>
    ''' Label last hovered, pressed or clicked. The drop handlers treat it as the dragged material,
    ''' and MouseLeave resets its color.
    ''' </summary>
    Dim Btn As Label
    ''' <summary>
    ''' Stays Nothing until the first MouseDown, and both drop handlers do nothing while it is
    ''' Nothing.
    ''' </summary>
    Dim Btn2 As Label         '文字列描写用

    ''' <summary>
    ''' Both back labels share this handler and are told apart only by caption, so changing a
    ''' caption breaks the switch. Copying the location makes the next form appear where this one
    ''' stood.
    ''' </summary>
    Private Sub kcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kcancel.Click, scancel.Click
        Btn = DirectCast(sender, Label)
        Select Case Btn.Text
            Case "倉庫メニューに戻る"         '戻るの初期処理
                soko1.Show()
                soko1.Location = Me.Location
                Me.Hide()
            Case "鍛冶場に戻る"
                kaji1.Show()
                kaji1.Location = Me.Location
                Me.Hide()
        End Select
    End Sub

    Private Sub sozaiko1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Shown when the pointer is over the form background rather than over a label.
        help.Text = "素材倉庫です。クリックで選択することで、その素材を選択して鍛冶場に向かいます。素材を「捨てる」にドラッグアンドドロップすると処分します。"
    End Sub

    Private Sub poi_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragDrop
        ' A material is discarded only when it is in neither forge slot. Clearing both the name
        ' and count labels empties the row. Only a drop carrying the held label's text is its drag.
        If Btn2 IsNot Nothing AndAlso e.Data.GetData(GetType(String)) = Btn.Text AndAlso kaji1.sub1.Text <> Btn.Text Then
            If kaji1.sub2.Text <> Btn.Text Then
                Btn.Text = ""
                Btn2.Text = ""
            End If
        End If
    End Sub

    Private Sub so0_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles so0.DragDrop, so1.DragDrop, so2.DragDrop, so3.DragDrop, so4.DragDrop, so5.DragDrop, so6.DragDrop, so7.DragDrop, so8.DragDrop, so9.DragDrop, so10.DragDrop, so11.DragDrop, so12.DragDrop, so13.DragDrop, so14.DragDrop, so15.DragDrop
        '最初から捨ててドラッグは条件で省ける
        ' A drop that carries other text than the held label's comes from elsewhere and is ignored
        ' (a click's drop carries no data under Mono).
        If Btn2 Is Nothing OrElse (e.Data IsNot Nothing AndAlso e.Data.GetData(GetType(String)) <> Btn.Text) Then Exit Sub
        ' An empty name marks a discarded row. A name already held by either forge slot is
        ' refused, so one material cannot fill both slots.
        If Btn.Text <> "" AndAlso kaji1.sub1.Text <> Btn.Text AndAlso kaji1.sub2.Text <> Btn.Text Then
            Dim P As Integer
            ' SSub picks the slot: 0 fills slot one, 1 fills slot two, and any other value falls
            ' back to slot one.
            If SSub = 0 Then
                kaji1.sub1.Text = Btn.Text  'テキスト取得
                kaji1.s1ko.Items.Clear()   'まず最初にアイテムを空に
                ' The box starts at 0, so no amount is used until the player picks one.
                kaji1.s1ko.Text = "0"
                kaji1.s1ko.MaxDropDownItems = 1
                ' The count text becomes the loop bound. A count of 3 adds items 0 to 3 and leaves
                ' MaxDropDownItems at 5.
                For P = 0 To Btn2.Text        '個数計上
                    kaji1.s1ko.MaxDropDownItems = kaji1.s1ko.MaxDropDownItems + 1
                    kaji1.s1ko.Items.Add(P)
                Next P
            ElseIf SSub = 1 Then
                kaji1.sub2.Text = Btn.Text
                kaji1.s2ko.Items.Clear()
                kaji1.s2ko.Text = "0"
                kaji1.s2ko.MaxDropDownItems = 1
                For P = 0 To Btn2.Text        '個数計上
                    kaji1.s2ko.MaxDropDownItems = kaji1.s2ko.MaxDropDownItems + 1
                    kaji1.s2ko.Items.Add(P)
                Next P
            Else          '上で命令があると全部同じ初期化なので省略できる,0と1意外には書く必要なし！
                kaji1.sub1.Text = Btn.Text
                kaji1.s1ko.Items.Clear()
                kaji1.s1ko.Text = "0"
                kaji1.s1ko.MaxDropDownItems = 1
                For P = 0 To Btn2.Text        '個数計上
                    kaji1.s1ko.MaxDropDownItems = kaji1.s1ko.MaxDropDownItems + 1
                    kaji1.s1ko.Items.Add(P)
                Next P
            End If
            ' Only a successful selection switches to the forge. A refusal keeps this form shown.
            kaji1.Show()
            kaji1.Location = Me.Location
            Me.Hide()
        ElseIf kaji1.sub1.Text = Btn.Text OrElse kaji1.sub2.Text = Btn.Text Then     '条件わけ
            ' Reached when the material already sits in one of the forge slots.
            MsgBox("その素材はすでに選択されています。", MsgBoxStyle.OkOnly, "素材重複")
        End If
    End Sub

    Private Sub so0_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles so0.DragEnter, so1.DragEnter, so2.DragEnter, so3.DragEnter, so4.DragEnter, so5.DragEnter, so6.DragEnter, so7.DragEnter, so8.DragEnter, so9.DragEnter, so10.DragEnter, so11.DragEnter, so12.DragEnter, so13.DragEnter, so14.DragEnter, so15.DragEnter
        ' Without a Move effect the label refuses the drop and DragDrop never fires. Selecting by
        ' a plain click depends on this too.
        e.Effect = DragDropEffects.Move   'DragDropEffectsはドラッグ＆ドロップの種類を表すもの。
    End Sub

    Private Sub so0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles so0.MouseDown, so1.MouseDown, so2.MouseDown, so3.MouseDown, so4.MouseDown, so5.MouseDown, so6.MouseDown, so7.MouseDown, so8.MouseDown, so9.MouseDown, so10.MouseDown, so11.MouseDown, so12.MouseDown, so13.MouseDown, so14.MouseDown, so15.MouseDown
        '判別した結果のコントロールをDirectCast指定
        Btn = DirectCast(sender, Label)
        ' Pairs each material label with the count label of the same index by control name, so
        ' renaming a control breaks the pairing.
        Select Case Btn.Name     '移動先指定の文字列合わせ
            Case "so0"
                Btn2 = ko0
            Case "so1"
                Btn2 = ko1
            Case "so2"
                Btn2 = ko2
            Case "so3"
                Btn2 = ko3
            Case "so4"
                Btn2 = ko4
            Case "so5"
                Btn2 = ko5
            Case "so6"
                Btn2 = ko6
            Case "so7"
                Btn2 = ko7
            Case "so8"
                Btn2 = ko8
            Case "so9"
                Btn2 = ko9
            Case "so10"
                Btn2 = ko10
            Case "so11"
                Btn2 = ko11
            Case "so12"
                Btn2 = ko12
            Case "so13"
                Btn2 = ko13
            Case "so14"
                Btn2 = ko14
            Case "so15"
                Btn2 = ko15
        End Select
        ' The drop handlers read Btn and Btn2, which this handler sets, and take the dragged data
        ' only to match it with Btn's text. Btn2 must be assigned before the drag starts.
        Btn.DoDragDrop(Btn.Text, DragDropEffects.Move)  'DoDragDropでデータの移動　文字列を引数指定で移動
    End Sub

    Private Sub poi_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragEnter
        ' The discard label also needs the Move effect to accept a drop.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub so0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles so0.MouseLeave, so1.MouseLeave, so2.MouseLeave, so3.MouseLeave, so4.MouseLeave, so5.MouseLeave, so6.MouseLeave, so7.MouseLeave, so8.MouseLeave, so9.MouseLeave, so10.MouseLeave, so11.MouseLeave, so12.MouseLeave, so13.MouseLeave, so14.MouseLeave, so15.MouseLeave, kcancel.MouseLeave, scancel.MouseLeave, poi.MouseLeave
        ' Resets Btn rather than sender. Btn is the label MouseMove last turned gray, so the
        ' hovered label returns to black.
        Btn.BackColor = Color.Black     'メニューMouseLeaveの再生
    End Sub

    Private Sub so0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles so0.MouseMove, so1.MouseMove, so2.MouseMove, so3.MouseMove, so4.MouseMove, so5.MouseMove, so6.MouseMove, so7.MouseMove, so8.MouseMove, so9.MouseMove, so10.MouseMove, so11.MouseMove, so12.MouseMove, so13.MouseMove, so14.MouseMove, so15.MouseMove, kcancel.MouseMove, scancel.MouseMove, poi.MouseMove
        Btn = DirectCast(sender, Label)
        Btn.BackColor = Color.Gray     'メニューMouseMove再生
        ' Help is chosen by caption. A material with no case here leaves the previous help text
        ' shown.
        Select Case Btn.Text
            Case "倉庫メニューに戻る"
                help.Text = "倉庫メニューに戻ります。"
            Case "鍛冶場に戻る"
                help.Text = "鍛冶場に戻ります。"
            Case "捨てる"
                help.Text = "ドラッグアンドドロップで不要な鉱石を捨てることができます。ただし、鍛冶場で選択しているのと同じ鉱石は捨てることができません。"
            Case "鉄くず"
                help.Text = "鉱石に混ぜ合わせることで、硬度を少し補強できます。しかし重量も少し増えます。"
            Case "軽石"
                help.Text = "鉱石に混ぜ合わせることで、重量を少し軽くできます。しかし硬度が少し減少します。"
            Case "重量石"
                help.Text = "鉱石に混ぜ合わせることで、硬度をかなり補強できます。しかし重量もかなり増えます。"
            Case "ダイヤ"
                help.Text = "鉱石に混ぜ合わせることで、硬度を大きく補強できます。しかし重量も大きく増えます。"
            Case "飛翔石"
                help.Text = "鉱石に混ぜ合わせることで、重量をかなり軽くできます。しかし硬度がかなり減少します。"
            Case "エーテル鋼"
                help.Text = "鉱石に混ぜ合わせることで、わずかな重量で硬度をかなり補強できます。"
        End Select
    End Sub
End Class
