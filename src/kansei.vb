''' <summary>
''' Confirmation screen for a newly made weapon. On every mouse move over the form it shows the
''' shared stats Kin, Gi, Tai and Syun, and recomputes four stat gains from the evaluation in
''' Khyouka and the weapon type in KBukisyu. The player names the weapon by typing it, through
''' sippai (a numbered fallback name) or through tekito (a random suffix). ok_Click stores the
''' weapon in the first free Buki slot and mirrors it onto bukiko1. It then adds the displayed gains
''' to the shared stats, pushes them to main1 and hands control back to main1.
''' </summary>
Public Class kansei

    Private Sub kansei_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        help.Text = "武器のパラメータ、成長を確認したら武器に名前を設定し、右下の「確認終了」で次に進んでください。"

        Dim base As Integer = 0
        Kkin.Text = Kin
        Kgi.Text = Gi
        Ktai.Text = Tai
        Ksyun.Text = Syun
        ' The gain unit is the evaluation divided by 20 and rounded down; Val turns non-numeric
        ' text into 0. Each weapon type's four multipliers below sum to 20, so the total gain is
        ' the evaluation rounded down to a multiple of 20. For example, evaluation 85 gives base
        ' 4, and 短刀 then yields 4, 28, 4 and 44.
        base = Int(Val(Khyouka.Text) / 20)
        ' A type not listed here leaves the P labels holding their previous text.
        Select Case KBukisyu.Text
            Case "短刀"
                Pkin.Text = base * 1
                Pgi.Text = base * 7
                Ptai.Text = base * 1
                Psyun.Text = base * 11
            Case "手斧"
                Pkin.Text = base * 7
                Pgi.Text = base * 5
                Ptai.Text = base * 2
                Psyun.Text = base * 6
            Case "槍"
                Pkin.Text = base * 5
                Pgi.Text = base * 6
                Ptai.Text = base * 3
                Psyun.Text = base * 6
            Case "細剣"
                Pkin.Text = base * 1
                Pgi.Text = base * 11
                Ptai.Text = base * 1
                Psyun.Text = base * 7
            Case "長剣"
                Pkin.Text = base * 5
                Pgi.Text = base * 5
                Ptai.Text = base * 5
                Psyun.Text = base * 5
            Case "刀"
                Pkin.Text = base * 4
                Pgi.Text = base * 7
                Ptai.Text = base * 4
                Psyun.Text = base * 5
            Case "薙刀"
                Pkin.Text = base * 7
                Pgi.Text = base * 4
                Ptai.Text = base * 6
                Psyun.Text = base * 3
            Case "太刀"
                Pkin.Text = base * 8
                Pgi.Text = base * 3
                Ptai.Text = base * 7
                Psyun.Text = base * 2
            Case "大剣"
                Pkin.Text = base * 7
                Pgi.Text = base * 1
                Ptai.Text = base * 11
                Psyun.Text = base * 1
            Case "大斧"
                Pkin.Text = base * 11
                Pgi.Text = base * 1
                Ptai.Text = base * 7
                Psyun.Text = base * 1
        End Select
    End Sub

    Private Sub sippai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sippai.Click
        ' Suggests a name numbered one past the current weapon count without changing the count.
        ' Str puts a leading space before a positive number, so a count of 3 yields 失敗作, a space,
        ' then 4.
        Wname.Text = "失敗作" & Str(Val(main1.bukisu.Text) + 1)
    End Sub

    Private Sub tekito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tekito.Click
        ' Randomize seeds the generator from the system timer, so suggested names differ between
        ' runs.
        Randomize()
        ' Rnd with a positive argument returns the next value in [0, 1), so pick is a whole number
        ' from 0 to 31, each with a chance of 1 in 32. Values 0 to 30 choose the listed suffixes
        ' and 31 falls through to the final Else.
        Dim pick As Single = Int(Rnd(10) * 32)
        If pick = 0 Then
            Wname.Text = KBukisyu.Text & "イグシャス"
        ElseIf pick = 1 Then
            Wname.Text = KBukisyu.Text & "ラスティン"
        ElseIf pick = 2 Then
            Wname.Text = KBukisyu.Text & "クーディス"
        ElseIf pick = 3 Then
            Wname.Text = KBukisyu.Text & "ギュレット"
        ElseIf pick = 4 Then
            Wname.Text = KBukisyu.Text & "リューズ"
        ElseIf pick = 5 Then
            Wname.Text = KBukisyu.Text & "ドレイラ"
        ElseIf pick = 6 Then
            Wname.Text = KBukisyu.Text & "パラジャッシュ"
        ElseIf pick = 7 Then
            Wname.Text = KBukisyu.Text & "旋風"
        ElseIf pick = 8 Then
            Wname.Text = KBukisyu.Text & "五月雨"
        ElseIf pick = 9 Then
            Wname.Text = KBukisyu.Text & "時雨"
        ElseIf pick = 10 Then
            Wname.Text = KBukisyu.Text & "正国"
        ElseIf pick = 11 Then
            Wname.Text = KBukisyu.Text & "ドラスト"
        ElseIf pick = 12 Then
            Wname.Text = KBukisyu.Text & "ガルトボーグ"
        ElseIf pick = 13 Then
            Wname.Text = KBukisyu.Text & "サーディクト"
        ElseIf pick = 14 Then
            Wname.Text = KBukisyu.Text & "ミストルティン"
        ElseIf pick = 15 Then
            Wname.Text = KBukisyu.Text & "カシナート"
        ElseIf pick = 16 Then
            Wname.Text = KBukisyu.Text & "ラナリーン"
        ElseIf pick = 17 Then
            Wname.Text = KBukisyu.Text & "クレストフェイバー"
        ElseIf pick = 18 Then
            Wname.Text = KBukisyu.Text & "ハースニール"
        ElseIf pick = 19 Then
            Wname.Text = KBukisyu.Text & "紅蓮"
        ElseIf pick = 20 Then
            Wname.Text = KBukisyu.Text & "紫炎"
        ElseIf pick = 21 Then
            Wname.Text = KBukisyu.Text & "龍玉"
        ElseIf pick = 22 Then
            Wname.Text = KBukisyu.Text & "草薙"
        ElseIf pick = 23 Then
            Wname.Text = KBukisyu.Text & "村雨"
        ElseIf pick = 24 Then
            Wname.Text = KBukisyu.Text & "虎鉄"
        ElseIf pick = 25 Then
            Wname.Text = KBukisyu.Text & "正宗"
        ElseIf pick = 26 Then
            Wname.Text = KBukisyu.Text & "村正"
        ElseIf pick = 27 Then
            Wname.Text = KBukisyu.Text & "ファルシオン"
        ElseIf pick = 28 Then
            Wname.Text = KBukisyu.Text & "アルカディア"
        ElseIf pick = 29 Then
            Wname.Text = KBukisyu.Text & "エターナル"
        ElseIf pick = 30 Then
            Wname.Text = KBukisyu.Text & "絶望の黒"
        Else
            Wname.Text = KBukisyu.Text & "エクスカリバー"
        End If
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' Both an empty name and "0" count as no name, the same test used below to recognise an
        ' empty Buki slot.
        If Wname.Text <> "" And Wname.Text <> "0" Then
            Dim counter As Integer = 0
            Dim bid As Integer
            ' Linear scan for the first empty slot among the first BukiY entries; bid starts at 0
            ' and keeps that value if every checked slot is taken.
            While counter < BukiY
                If Buki(counter).Name = "" Or Buki(counter).Name = "0" Then
                    bid = counter
                    Exit While
                End If
                counter = counter + 1
            End While
            ' The count rises before WNO is assigned, so the new weapon's number equals the
            ' updated count.
            main1.bukisu.Text = Val(main1.bukisu.Text) + 1
            Buki(bid).Name = Wname.Text
            Buki(bid).WType = KBukisyu.Text
            Buki(bid).Jyuryo = Val(Komosa.Text)
            Buki(bid).AttackP = Val(kou.Text)
            Buki(bid).Taikyu = Val(Ktaikyu.Text)
            Buki(bid).WNO = main1.bukisu.Text
            Buki(bid).Hyouka = Val(Khyouka.Text)
            ' Only slots 0 to 15 have labels on bukiko1; a weapon in a higher slot is stored in
            ' Buki but not shown there.
            Select Case bid
                Case 0
                    bukiko1.buki0.Text = Buki(bid).Name
                    bukiko1.bukisyu0.Text = Buki(bid).WType
                Case 1
                    bukiko1.buki1.Text = Buki(bid).Name
                    bukiko1.bukisyu1.Text = Buki(bid).WType
                Case 2
                    bukiko1.buki2.Text = Buki(bid).Name
                    bukiko1.bukisyu2.Text = Buki(bid).WType
                Case 3
                    bukiko1.buki3.Text = Buki(bid).Name
                    bukiko1.bukisyu3.Text = Buki(bid).WType
                Case 4
                    bukiko1.buki4.Text = Buki(bid).Name
                    bukiko1.bukisyu4.Text = Buki(bid).WType
                Case 5
                    bukiko1.buki5.Text = Buki(bid).Name
                    bukiko1.bukisyu5.Text = Buki(bid).WType
                Case 6
                    bukiko1.buki6.Text = Buki(bid).Name
                    bukiko1.bukisyu6.Text = Buki(bid).WType
                Case 7
                    bukiko1.buki7.Text = Buki(bid).Name
                    bukiko1.bukisyu7.Text = Buki(bid).WType
                Case 8
                    bukiko1.buki8.Text = Buki(bid).Name
                    bukiko1.bukisyu8.Text = Buki(bid).WType
                Case 9
                    bukiko1.buki9.Text = Buki(bid).Name
                    bukiko1.bukisyu9.Text = Buki(bid).WType
                Case 10
                    bukiko1.buki10.Text = Buki(bid).Name
                    bukiko1.bukisyu10.Text = Buki(bid).WType
                Case 11
                    bukiko1.buki11.Text = Buki(bid).Name
                    bukiko1.bukisyu11.Text = Buki(bid).WType
                Case 12
                    bukiko1.buki12.Text = Buki(bid).Name
                    bukiko1.bukisyu12.Text = Buki(bid).WType
                Case 13
                    bukiko1.buki13.Text = Buki(bid).Name
                    bukiko1.bukisyu13.Text = Buki(bid).WType
                Case 14
                    bukiko1.buki14.Text = Buki(bid).Name
                    bukiko1.bukisyu14.Text = Buki(bid).WType
                Case 15
                    bukiko1.buki15.Text = Buki(bid).Name
                    bukiko1.bukisyu15.Text = Buki(bid).WType
            End Select
            ' Gains are read from the P labels as last drawn by the form's MouseMove, not
            ' recomputed here; Val of a blank label adds 0.
            Kin = Kin + Val(Pkin.Text)
            Gi = Gi + Val(Pgi.Text)
            Tai = Tai + Val(Ptai.Text)
            Syun = Syun + Val(Psyun.Text)
            main1.kinryoku.Text = Kin
            main1.gijyutu.Text = Gi
            main1.tairyoku.Text = Tai
            main1.syunbin.Text = Syun
            ' main1 is shown at this form's position before this form hides, so the window appears
            ' to stay in place.
            main1.Show()
            main1.Location = Me.Location
            Me.Hide()
        Else
            MsgBox("武器の名前が入力されていません。", , "設定不完全")
        End If

    End Sub

    Private Sub ok_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ok.MouseLeave
        ' Restores the button colour and clears the hint set while hovering; the form's own
        ' MouseMove refills help once the pointer moves over the form again.
        ok.BackColor = Color.Black
        help.Text = ""
    End Sub

    Private Sub ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ok.MouseMove
        ' While the pointer is over the button, the button rather than the form receives mouse
        ' moves, so this hint is not overwritten by the form's hint.
        ok.BackColor = Color.Gray
        help.Text = "武器、成長を確認し、武器に名前をつけたらここをクリックしてください。"
    End Sub
End Class
