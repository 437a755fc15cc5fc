Public Class bukiko1
    ''' <summary>
    ''' Holds the label last hovered or pressed; the drop and leave handlers act on it rather than
    ''' on their sender.
    ''' </summary>
    Dim Btn As Label

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click, tana.Click
        Btn = DirectCast(sender, Label)
        ' Routing relies on the label text, so changing the Designer text breaks it.
        Select Case Btn.Text
            Case "倉庫メニューに戻る"
                soko1.Show()
                soko1.Location = Me.Location
                Me.Hide()
            Case "店の売棚"
                misedana.Show()
                misedana.Location = Me.Location
                Me.Hide()
        End Select
    End Sub

    Private Sub bukiko1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        help.Text = "武器倉庫です。武器を「捨てる」にドラッグアンドドロップすると処分します。「売棚に並べる」にドラッグアンドドロップすると店の売棚に並べます。"
    End Sub


    '以下ドラッグアンドドロップ関連

    ''' <summary>
    ''' Both drop targets act on the weapon held in Btn; slot N of Buki is the number in the label's
    ''' Name (buki0 to buki15). Shelving takes the first empty shelf slot below UriY and prices it
    ''' at the weapon's appraisal; either way the weapon then leaves the store as ready.vb clears a
    ''' broken one.
    ''' </summary>
    Private Sub poi_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragDrop, narabe.DragDrop
        ' Empty slots are skipped, and so are drops that do not carry the held weapon's name, which
        ' come from elsewhere than a weapon label.
        If Btn IsNot Nothing AndAlso Btn.Text <> "" AndAlso e.Data.GetData(GetType(String)) = Btn.Text Then
            Dim N As Integer = Val(Mid(Btn.Name, 5))
            If DirectCast(sender, Label).Text = "売棚に並べる" Then
                Dim j As Byte
                For j = 0 To UriY - 1
                    If Mise(j) = "" Then
                        Exit For
                    End If
                Next
                ' The loop ends with j = UriY when no slot is free.
                If j = UriY Then
                    MsgBox("店の売棚がいっぱいです。", , "売棚容量不足")
                    Exit Sub
                End If
                Mise(j) = Buki(N).Name
                Nedan(j) = Buki(N).Hyouka
                misedana.Controls("Mbuki" & j).Text = Mise(j)
                misedana.Controls("Mkati" & j).Text = Str(Nedan(j))
            End If
            Buki(N).Name = ""
            Buki(N).AttackP = 0
            Buki(N).WType = ""
            Buki(N).Jyuryo = 0
            Buki(N).Hyouka = 0
            Buki(N).WNO = 0
            Buki(N).Taikyu = 0
            Btn.Text = ""
            Controls("bukisyu" & N).Text = ""
        End If
    End Sub

    Private Sub poi_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragEnter, narabe.DragEnter
        ' Without the Move effect the labels refuse the drop and DragDrop never fires.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub buki0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        buki0.MouseDown, buki1.MouseDown, buki2.MouseDown, buki3.MouseDown, buki4.MouseDown, buki5.MouseDown, buki6.MouseDown, buki7.MouseDown, buki8.MouseDown, buki9.MouseDown _
        , buki10.MouseDown, buki11.MouseDown, buki12.MouseDown, buki13.MouseDown, buki14.MouseDown, buki15.MouseDown
        Btn = DirectCast(sender, Label)
        ' DoDragDrop blocks until the drop ends, so Btn stays the drag source for the drop
        ' handlers.
        Btn.DoDragDrop(Btn.Text, DragDropEffects.Move)
    End Sub

    Private Sub buki0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        buki0.MouseLeave, buki1.MouseLeave, buki2.MouseLeave, buki3.MouseLeave, buki4.MouseLeave, buki5.MouseLeave, buki6.MouseLeave, buki7.MouseLeave, buki8.MouseLeave, buki9.MouseLeave _
        , buki10.MouseLeave, buki11.MouseLeave, buki12.MouseLeave, buki13.MouseLeave, buki14.MouseLeave, buki15.MouseLeave, cancel.MouseLeave, poi.MouseLeave, narabe.MouseLeave, tana.MouseLeave
        Btn.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Weapon names are the player's own, so the help shows the figures of Buki(N) rather than a
    ''' text chosen by caption. Hovering an empty slot leaves the previous help text.
    ''' </summary>
    Private Sub buki0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        buki0.MouseMove, buki1.MouseMove, buki2.MouseMove, buki3.MouseMove, buki4.MouseMove, buki5.MouseMove, buki6.MouseMove, buki7.MouseMove, buki8.MouseMove, buki9.MouseMove _
        , buki10.MouseMove, buki11.MouseMove, buki12.MouseMove, buki13.MouseMove, buki14.MouseMove, buki15.MouseMove
        Btn = DirectCast(sender, Label)
        Btn.BackColor = Color.Gray
        If Btn.Text <> "" Then
            Dim N As Integer = Val(Mid(Btn.Name, 5))
            help.Text = Buki(N).Name & "（" & Buki(N).WType & "）" & vbCrLf _
            & "攻撃力：" & Buki(N).AttackP & "　重量：" & Buki(N).Jyuryo & "　耐久：" & Buki(N).Taikyu & "　武器評価額：" & Buki(N).Hyouka
        End If
    End Sub

    Private Sub cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cancel.MouseMove, poi.MouseMove, narabe.MouseMove, tana.MouseMove
        Btn = DirectCast(sender, Label)
        Btn.BackColor = Color.Gray
        Select Case Btn.Text
            Case "倉庫メニューに戻る"
                help.Text = "倉庫メニューに戻ります。"
            Case "捨てる"
                help.Text = "ドラッグアンドドロップで不要な武器を捨てることができます。"
            Case "売棚に並べる"
                help.Text = "ドラッグアンドドロップで武器を店の売棚に並べます。販売価格は武器評価額になります。"
            Case "店の売棚"
                help.Text = "店の売棚に移動します。"
        End Select
    End Sub
End Class
