''' <summary>
''' Forge. The ore comes from kouko1 (mainstone, MW), the materials from sozaiko1 (sub1/sub2 with
''' their counts in s1ko/s2ko), the temperature from the do options and the weapon type from syurui.
''' 武器を作製する turns them into a weapon on kansei and takes the used ore and materials out of
''' the stores.
''' </summary>
Public Class kaji1
    Dim Btn As Label

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click, stonesel.Click, sub1sel.Click, sub2sel.Click, sakusei.Click
        Btn = DirectCast(sender, Label)
        Select Case Btn.Text
            Case "メインメニューに戻る"
                main1.Show()
                main1.Location = Me.Location
                Me.Hide()
            Case "鉱石選択"
                kouko1.Show()
                kouko1.Location = Me.Location
                Me.Hide()
            Case "素材１選択", "素材２選択"
                ' sozaiko1 fills the slot that SSub names: 0 is sub1, 1 is sub2. The second slot
                ' opens with the furnace level that enables sub2.
                If Btn.Text = "素材１選択" Then
                    SSub = 0
                ElseIf sub2.Enabled Then
                    SSub = 1
                Else
                    Exit Sub
                End If
                sozaiko1.Show()
                sozaiko1.Location = Me.Location
                Me.Hide()
            Case "武器を作製する"
                Dim ondo As Integer = 0
                Dim n As Integer
                Dim aki As Boolean = False
                ' The manual entry is in hundreds of degrees like the do captions' leading digits.
                If manual.Checked Then
                    ondo = Val(Maskdo.Text) * 100
                Else
                    For Each c As Control In Controls
                        If TypeOf c Is RadioButton AndAlso DirectCast(c, RadioButton).Checked Then
                            ondo = Val(c.Text)
                        End If
                    Next
                End If
                ' kansei stores the weapon in the first free slot below BukiY.
                For n = 0 To BukiY - 1
                    If Buki(n).Name = "" OrElse Buki(n).Name = "0" Then
                        aki = True
                    End If
                Next
                If mainstone.Text = "" Then
                    MsgBox("鉱石が選択されていません。", , "設定不完全")
                ElseIf syurui.Text = "" Then
                    MsgBox("武器の種類が選択されていません。", , "設定不完全")
                ElseIf ondo <= 0 Then
                    MsgBox("溶鉱炉の温度が設定されていません。", , "設定不完全")
                ElseIf Val(s1ko.Text) > Zaiko(sub1.Text) OrElse Val(s2ko.Text) > Zaiko(sub2.Text) Then
                    MsgBox("素材の数が足りません。", , "素材不足")
                ElseIf Not aki Then
                    MsgBox("武器庫に空きがないので作製できません。", , "武器庫容量限界")
                Else
                    Kitaeru(ondo)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Makes the weapon from the chosen ore, materials, temperature and type, shows it on kansei
    ''' and uses up the stock.
    ''' </summary>
    Private Sub Kitaeru(ByVal ondo As Integer)
        ' Attack per 100 hardness and base weight of each type, in the order of syurui: 短刀 手斧
        ' 槍 細剣 長剣 刀 薙刀 太刀 大剣 大斧. With 鉄鉱石 at 1500度 the attack comes near the 四季折々
        ' beginner weapons (短刀 180, 大斧 495); 1.3 and 5 are their base weights.
        Dim bairitu() As Integer = {12, 21, 17, 14, 18, 17, 21, 26, 28, 33}
        Dim kihon() As Double = {1.3, 2.1, 2.0, 1.7, 3.0, 2.8, 3.5, 4.0, 4.3, 5.0}
        Dim k As Integer
        For k = 0 To 14
            If Kouseki(k).Name = mainstone.Text Then
                KGenkai = Kouseki(k).Genkai
            End If
        Next
        ' The hardness of the mix: the ore's plus each material's times its count. 軽石 and 飛翔石
        ' soften it.
        Dim kodo As Double = KGenkai + Sozai(SozaiNo(sub1.Text)).Genkai * Val(s1ko.Text) + Sozai(SozaiNo(sub2.Text)).Genkai * Val(s2ko.Text)
        If kodo < 100 Then
            kodo = 100
        End If
        ' A furnace below the hardness brings out only as much of the metal as it reaches.
        Dim hikidasi As Double = Math.Min(kodo, ondo)
        Dim kougeki As Long = Math.Min(Int(hikidasi * bairitu(syurui.SelectedIndex) / 100), 10000)
        ' Weight: the type's base plus a fifth of the ore and materials' weight (sumW).
        Dim omosa As Double = Math.Round(Math.Min(Math.Max(kihon(syurui.SelectedIndex) + Val(sumW.Text) * 0.2, 1), 11), 2)
        ' Durability 5 to 19: a harder ore lasts longer, an underheated one less.
        Dim taikyu As Integer = 5 + Int(15 * (hikidasi / kodo) * KGenkai / (KGenkai + 10000))
        kansei.kou.Text = kougeki
        kansei.Komosa.Text = omosa
        kansei.Ktaikyu.Text = taikyu
        ' The appraisal value is the weapon's worth on the shelf and drives the stat growth.
        kansei.Khyouka.Text = kougeki * taikyu
        kansei.KBukisyu.Text = syurui.Text
        kansei.Wname.Text = ""
        Wmake = Wmake + 1

        ' One ore is one label in kouko1; the materials' counts come off their rows.
        For k = 0 To 15
            If kouko1.Controls("kou" & k).Text = mainstone.Text Then
                kouko1.Controls("kou" & k).Text = ""
                Exit For
            End If
        Next
        Herasu(sub1.Text, Val(s1ko.Text))
        Herasu(sub2.Text, Val(s2ko.Text))
        mainstone.Text = ""
        MW.Text = ""
        sub1.Text = ""
        sub2.Text = ""
        s1ko.Items.Clear()
        s2ko.Items.Clear()
        s1ko.Text = ""
        s2ko.Text = ""
        sumW.Text = ""
        kansei.Show()
        kansei.Location = Me.Location
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The Sozai index of a material name; an empty or unknown name gives slot 0, which the callers
    ''' multiply by a count of 0.
    ''' </summary>
    Private Function SozaiNo(ByVal namae As String) As Integer
        For i As Integer = 0 To 5
            If Sozai(i).Name = namae Then
                Return i
            End If
        Next
        Return 0
    End Function

    ''' <summary>The count of a material in sozaiko1 (0 when it is not there).</summary>
    Private Function Zaiko(ByVal namae As String) As Integer
        For i As Integer = 0 To 15
            If namae <> "" AndAlso sozaiko1.Controls("so" & i).Text = namae Then
                Return Val(sozaiko1.Controls("ko" & i).Text)
            End If
        Next
        Return 0
    End Function

    ''' <summary>Takes a count off a material's row; a row at 0 is blanked like a discard.</summary>
    Private Sub Herasu(ByVal namae As String, ByVal kosu As Integer)
        For i As Integer = 0 To 15
            If namae <> "" AndAlso kosu > 0 AndAlso sozaiko1.Controls("so" & i).Text = namae Then
                sozaiko1.Controls("ko" & i).Text = Val(sozaiko1.Controls("ko" & i).Text) - kosu
                If Val(sozaiko1.Controls("ko" & i).Text) = 0 Then
                    sozaiko1.Controls("so" & i).Text = ""
                    sozaiko1.Controls("ko" & i).Text = ""
                End If
            End If
        Next
    End Sub

    ''' <summary>S1W/S2W are a material's weight times its count, and sumW follows them.</summary>
    Private Sub s1ko_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s1ko.TextChanged, s2ko.TextChanged, sub1.TextChanged, sub2.TextChanged
        If sub1.Text <> "" Then
            S1W.Text = Math.Round(Sozai(SozaiNo(sub1.Text)).SWeight * Val(s1ko.Text), 2)
        Else
            S1W.Text = ""
        End If
        If sub2.Text <> "" Then
            S2W.Text = Math.Round(Sozai(SozaiNo(sub2.Text)).SWeight * Val(s2ko.Text), 2)
        Else
            S2W.Text = ""
        End If
        sumW.Text = Val(MW.Text) + Val(S1W.Text) + Val(S2W.Text)
    End Sub

    ''' <summary>
    ''' A load restores YokouLV without touching this form, so the furnace options follow the level
    ''' whenever the forge opens.
    ''' </summary>
    Private Sub kaji1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        do20.Enabled = YokouLV >= 2
        do25.Enabled = YokouLV >= 2
        do30.Enabled = YokouLV >= 3
        do35.Enabled = YokouLV >= 3
        do40.Enabled = YokouLV >= 4
        do45.Enabled = YokouLV >= 4
        do50.Enabled = YokouLV >= 4
        sub2.Enabled = YokouLV >= 4
        s2ko.Enabled = YokouLV >= 4
        do55.Enabled = YokouLV >= 5
        do60.Enabled = YokouLV >= 5
        do70.Enabled = YokouLV >= 5
        do80.Enabled = YokouLV >= 6
        do90.Enabled = YokouLV >= 6
        do100.Enabled = YokouLV >= 6
        manual.Enabled = YokouLV >= 7
        Maskdo.Visible = YokouLV >= 7
        maskdo2.Visible = YokouLV >= 7
    End Sub

    Private Sub kaji1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        help.Text = "鍛冶場です。鉱石と素材を選び、溶鉱炉の温度と武器の種類を決めて「武器を作製する」をクリックしてください。温度が鉱石の硬度に届かないと、鉱石の力を引き出しきれません。"
    End Sub

    Private Sub cancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.MouseLeave, stonesel.MouseLeave, sub1sel.MouseLeave, sub2sel.MouseLeave, sakusei.MouseLeave
        Btn.BackColor = Color.Black
    End Sub

    Private Sub cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cancel.MouseMove, stonesel.MouseMove, sub1sel.MouseMove, sub2sel.MouseMove, sakusei.MouseMove
        Btn = DirectCast(sender, Label)
        Btn.BackColor = Color.Gray
        Select Case Btn.Text
            Case "メインメニューに戻る"
                help.Text = "メインメニューに戻ります。"
            Case "鉱石選択"
                help.Text = "鉱石倉庫から、武器の材料にする鉱石を選びます。"
            Case "素材１選択"
                help.Text = "素材倉庫から、鉱石に混ぜ合わせる素材を選びます。使う個数は右の欄で指定してください。"
            Case "素材２選択"
                help.Text = "２つ目の素材を選びます。溶鉱炉をエーテル溶鉱炉に拡張すると使えるようになります。"
            Case "武器を作製する"
                help.Text = "選んだ鉱石と素材、温度、武器の種類で武器を作製します。使った鉱石と素材はなくなります。"
        End Select
    End Sub
End Class
