Public Class ready
    Dim Btn As Label
    ''' <summary>
    ''' Whether Wselect already holds one entry per Buki slot; the mouse-move handler fills the list
    ''' only while this is False, and ok_Click sets it back to False after clearing the items so the
    ''' next hover rebuilds the list from the updated Buki data.
    ''' </summary>
    Dim F As Boolean = False

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim heru As Integer = 0
        ' A selected empty slot shows a durability of 0 (set in Wselect_SelectedIndexChanged), so
        ' this test turns away both "nothing selected" and "selected なし". Rtaikyu.Text is a
        ' string, and VB converts it to a number for the comparison with 0.
        If Wselect.SelectedIndex < 0 OrElse Rtaikyu.Text = 0 Then
            MsgBox("武器が選択されていません。", , "武器未選択")
            Exit Sub
        End If
        ' Each battle started with a weapon costs it one point of durability.
        Buki(Wselect.SelectedIndex).Taikyu -= 1

        ' When durability reaches zero, the slot's record is blanked field by field, so the next
        ' list rebuild shows it as なし. The matching pair of labels on bukiko1 is cleared only for
        ' indexes 0 to 15.
        If Buki(Wselect.SelectedIndex).Taikyu = 0 Then
            Buki(Wselect.SelectedIndex).Name = ""
            Buki(Wselect.SelectedIndex).AttackP = 0
            Buki(Wselect.SelectedIndex).WType = ""
            Buki(Wselect.SelectedIndex).Jyuryo = 0
            Buki(Wselect.SelectedIndex).Hyouka = 0
            Buki(Wselect.SelectedIndex).WNO = 0
            Buki(Wselect.SelectedIndex).Taikyu = 0
            Select Case Wselect.SelectedIndex
                Case 0 : bukiko1.buki0.Text = "" : bukiko1.bukisyu0.Text = ""
                Case 1 : bukiko1.buki1.Text = "" : bukiko1.bukisyu1.Text = ""
                Case 2 : bukiko1.buki2.Text = "" : bukiko1.bukisyu2.Text = ""
                Case 3 : bukiko1.buki3.Text = "" : bukiko1.bukisyu3.Text = ""
                Case 4 : bukiko1.buki4.Text = "" : bukiko1.bukisyu4.Text = ""
                Case 5 : bukiko1.buki5.Text = "" : bukiko1.bukisyu5.Text = ""
                Case 6 : bukiko1.buki6.Text = "" : bukiko1.bukisyu6.Text = ""
                Case 7 : bukiko1.buki7.Text = "" : bukiko1.bukisyu7.Text = ""
                Case 8 : bukiko1.buki8.Text = "" : bukiko1.bukisyu8.Text = ""
                Case 9 : bukiko1.buki9.Text = "" : bukiko1.bukisyu9.Text = ""
                Case 10 : bukiko1.buki10.Text = "" : bukiko1.bukisyu10.Text = ""
                Case 11 : bukiko1.buki11.Text = "" : bukiko1.bukisyu11.Text = ""
                Case 12 : bukiko1.buki12.Text = "" : bukiko1.bukisyu12.Text = ""
                Case 13 : bukiko1.buki13.Text = "" : bukiko1.bukisyu13.Text = ""
                Case 14 : bukiko1.buki14.Text = "" : bukiko1.bukisyu14.Text = ""
                Case 15 : bukiko1.buki15.Text = "" : bukiko1.bukisyu15.Text = ""
            End Select

        Else
            ' Hyouka loses its current value divided by the durability left after the decrement.
            ' CInt rounds half to even. For example, Hyouka 90 with Taikyu now 2 gives heru 45 and
            ' leaves 45. Hyouka 5 with Taikyu 2 gives 2.5, which CInt rounds to 2, leaving 3. The
            ' Else branch only runs while Taikyu is not 0, so the division never has a zero
            ' divisor.
            heru = CInt(Buki(Wselect.SelectedIndex).Hyouka / Buki(Wselect.SelectedIndex).Taikyu)
            Buki(Wselect.SelectedIndex).Hyouka = Buki(Wselect.SelectedIndex).Hyouka - heru


        End If
        '－－－－－－戦闘準備－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '画面上の表示
        battle.namae.Text = main1.namae.Text
        ' The opponent's name and stats come from this form's enemy fields.
        battle.enamae.Text = Rename.Text
        battle.help.Text = ""
        battle.tugi.Text = "時間を進める"
        battle.maai.Text = "遠"
        battle.maai.ForeColor = Color.Lime
        ' Both stamina values start at 100, and the width assignments below reset every bar to its
        ' full 200 pixels.
        battle.kokyu.Text = 100
        battle.ekokyu.Text = 100

        'コントロールの幅を変更する
        battle.hp.Width = 200
        battle.hp2.Width = 200
        battle.kokyu.Width = 200
        battle.kokyu2.Width = 200
        battle.ehp.Width = 200
        battle.ehp2.Width = 200
        battle.ekokyu.Width = 200
        battle.ekokyu2.Width = 200

        'リセット
        battle.rengeki.Text = 0
        battle.erengeki.Text = 0
        battle.wait.Enabled = True
        battle.ready.BackColor = Color.Cyan
        battle.eready.BackColor = Color.Cyan
        battle.help.Text = main1.namae.Text + " VS " + Rename.Text + " 戦闘開始！！"

        ' Val gives 0 for text that is not numeric, so a blank enemy field becomes a zero stat.
        EKin = Val(REkin.Text)
        EGi = Val(Regi.Text)
        ETai = Val(Retai.Text)
        ESyun = Val(Resyun.Text)

        battle.bukisyu.Text = Rbukisyu.Text
        battle.ebukisyu.Text = Rebukisyu.Text
        ' The weapon type text is mapped to an index from 0 to 9. Text that matches none of the
        ' cases leaves battle.Wkind at whatever value it already had.
        Select Case Rbukisyu.Text
            Case "短刀" : battle.Wkind = 0
            Case "手斧" : battle.Wkind = 1
            Case "槍" : battle.Wkind = 2
            Case "細剣" : battle.Wkind = 3
            Case "長剣" : battle.Wkind = 4
            Case "刀" : battle.Wkind = 5
            Case "薙刀" : battle.Wkind = 6
            Case "太刀" : battle.Wkind = 7
            Case "大剣" : battle.Wkind = 8
            Case "大斧" : battle.Wkind = 9
        End Select

        Select Case Rebukisyu.Text
            Case "短刀" : battle.EWkind = 0
            Case "手斧" : battle.EWkind = 1
            Case "槍" : battle.EWkind = 2
            Case "細剣" : battle.EWkind = 3
            Case "長剣" : battle.EWkind = 4
            Case "刀" : battle.EWkind = 5
            Case "薙刀" : battle.EWkind = 6
            Case "太刀" : battle.EWkind = 7
            Case "大剣" : battle.EWkind = 8
            Case "大斧" : battle.EWkind = 9
        End Select


        ' Attack power is halved with integer division, so 15 becomes 7. The weight is taken
        ' unchanged.
        battle.WAp = Val(RWAP.Text) \ 2
        battle.WWeight = Val(RW.Text)

        battle.EWAp = Val(REWAP.Text) \ 2
        battle.EWWeight = Val(REW.Text)

        ' HP is twice the constitution stat. Hpwariai is that HP divided by 100, so a Tai of 60
        ' gives HP 120 and a ratio of 1.2.
        battle.hp.Text = Tai * 2
        battle.ehp.Text = ETai * 2

        battle.Hpwariai = Val(battle.hp.Text) / 100
        battle.EHpwariai = Val(battle.ehp.Text) / 100

        ' Each weapon kind labels, and in most cases enables, its special-move buttons. Only the
        ' properties listed are set, so any other button keeps whatever state the battle form
        ' already had.
        Select Case battle.Wkind
            Case 0
                battle.bukisyu.Text = "短刀"
                battle.toku1.Text = "加速斬" & vbCrLf & "（横）"
                battle.toku2.Text = "加速斬" & vbCrLf & "（縦）"

            Case 1
                battle.bukisyu.Text = "手斧"
                battle.toku1.Text = "超強撃" & vbCrLf & "（縦）"
                battle.toku1.Enabled = True

            Case 2
                battle.bukisyu.Text = "槍"
                battle.toku1.Text = "チャージ"
                battle.toku1.Enabled = True

            Case 3
                battle.bukisyu.Text = "細剣"
                battle.toku1.Text = "蹴り上げ"
                battle.toku1.Enabled = True
                battle.toku2.Text = "急所突き"

            Case 4
                battle.bukisyu.Text = "長剣"
                battle.toku1.Text = "パリィ"
                battle.toku1.Enabled = True
                '武器：刀は特殊な戦闘を行う
            Case 5
                ' The 刀 kind turns off the eight normal attack and feint buttons and leaves all
                ' four special buttons enabled in their place.
                battle.bukisyu.Text = "刀"
                battle.jyoko.Enabled = False
                battle.jtate.Enabled = False
                battle.jsitotu.Enabled = False
                battle.kyoko.Enabled = False
                battle.ktate.Enabled = False
                battle.ksitotu.Enabled = False
                battle.jfeiku.Enabled = False
                battle.kfeiku.Enabled = False
                battle.toku1.Text = "抜刀（強横）"
                battle.toku1.Enabled = True
                battle.toku2.Text = "抜刀（強縦）"
                battle.toku2.Enabled = True
                battle.toku3.Text = "抜刀フェイク"
                battle.toku3.Enabled = True
                battle.toku4.Text = "体落とし"
                battle.toku4.Enabled = True

            Case 6
                battle.bukisyu.Text = "薙刀"
                battle.toku1.Text = "かち上げ"
                battle.toku1.Enabled = True
            Case 7
                battle.bukisyu.Text = "太刀"
                battle.toku1.Text = "一閃（強縦）"
                battle.toku2.Text = "気合（特フェイク）"
                battle.toku2.Enabled = True
            Case 8
                battle.bukisyu.Text = "大剣"
                battle.toku1.Text = "前蹴り"
                battle.toku1.Enabled = True
                battle.toku2.Text = "刀身防御"
                battle.toku2.Enabled = True
            Case 9
                battle.bukisyu.Text = "大斧"
                battle.toku1.Text = "ブン投げる"
                battle.toku1.Enabled = True
        End Select


        Select Case battle.EWkind
            Case 0 : battle.ebukisyu.Text = "短刀"
            Case 1 : battle.ebukisyu.Text = "手斧"
            Case 2 : battle.ebukisyu.Text = "槍"
            Case 3 : battle.ebukisyu.Text = "細剣"
            Case 4 : battle.ebukisyu.Text = "長剣"
            Case 5 : battle.ebukisyu.Text = "刀"
            Case 6 : battle.ebukisyu.Text = "薙刀"
            Case 7 : battle.ebukisyu.Text = "太刀"
            Case 8 : battle.ebukisyu.Text = "大剣"
            Case 9 : battle.ebukisyu.Text = "大斧"
        End Select


        ' The selection controls are cleared so that the form starts empty the next time it is
        ' shown. Because F is False again, the list is rebuilt on the next hover.
        F = False
        Wselect.Items.Clear()
        Wselect.Text = ""
        Rbukisyu.Text = ""
        RWAP.Text = 0
        Rtaikyu.Text = 0
        RW.Text = 0.0#

        'バトル画面の表示
        battle.Show()                                                                        '画面の表示
        ' The battle form takes this form's position before this form is hidden, so the switch
        ' appears to happen in one window.
        battle.Location = Me.Location
        Me.Hide()
    End Sub
    Private Sub ok_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.MouseLeave
        ok.BackColor = Color.Black
        ' Mouse movement on this form keeps the player stat labels in step with the shared Kin,
        ' Gi, Tai and Syun values.
        Rkin.Text = Kin
        Rgi.Text = Gi
        Rtai.Text = Tai
        Rsyun.Text = Syun

    End Sub

    Private Sub ok_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ok.MouseMove
        ok.BackColor = Color.Gray
        help.Text = "武器を選択したら、ここをクリックして戦闘を開始します。"

        Rkin.Text = Kin
        Rgi.Text = Gi
        Rtai.Text = Tai
        Rsyun.Text = Syun

    End Sub

    Private Sub Wselect_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wselect.MouseMove
        If F = False Then
            ' One item is added for every Buki slot, including empty ones, so an item's list index
            ' always equals its Buki index. Other code relies on this when it reads
            ' Buki(Wselect.SelectedIndex).
            For I As Integer = 0 To BukiY - 1
                If Buki(I).Name <> "" Then
                    Wselect.Items.Add(Buki(I).Name)
                Else
                    Wselect.Items.Add("なし")
                End If
            Next I
            F = True
        End If

    End Sub

    Private Sub Wselect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wselect.SelectedIndexChanged

        Dim itti As Boolean = False

        ' The loop checks whether the current text matches any item up to the selected index. If
        ' nothing matches, the text is cleared.
        For I As Integer = 0 To Wselect.SelectedIndex
            If Wselect.Text = Wselect.Items(I) Then
                itti = True
                Exit For
            End If
        Next I

        If itti = False Then
            Wselect.Text = ""
        End If

        ' With no real selection and no match, the detail fields are zeroed, which makes ok_Click
        ' reject the attempt.
        If Wselect.SelectedIndex <= 0 AndAlso itti = False Then
            Rbukisyu.Text = ""
            RWAP.Text = 0
            Rtaikyu.Text = 0
            RW.Text = "0.00"
        Else
            ' A なし entry also shows zero stats. Its durability of 0 is what the start guard checks
            ' for.
            If Wselect.SelectedItem = "" OrElse Wselect.SelectedItem = "なし" Then
                Rbukisyu.Text = ""
                RWAP.Text = 0
                Rtaikyu.Text = 0
                RW.Text = "0.00"
            Else
                ' Otherwise the type, attack, durability and weight shown are copied straight from
                ' the Buki slot at the selected index.
                Rbukisyu.Text = Buki(Wselect.SelectedIndex).WType
                RWAP.Text = Buki(Wselect.SelectedIndex).AttackP
                Rtaikyu.Text = Buki(Wselect.SelectedIndex).Taikyu
                RW.Text = Buki(Wselect.SelectedIndex).Jyuryo
            End If

        End If
    End Sub

    Private Sub ready_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        help.Text = "自分と対戦相手の能力の比較です。使用する武器を選択して、「戦闘開始」をクリックしてください。"
        Rkin.Text = Kin
        Rgi.Text = Gi
        Rtai.Text = Tai
        Rsyun.Text = Syun

    End Sub
End Class
