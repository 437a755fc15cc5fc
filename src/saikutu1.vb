''' <summary>
''' Site selection screen. Each site label acts as a button, the safe site resolves mining here, and
''' the other sites prepare a battle.
''' </summary>
Public Class saikutu1
    ''' <summary>
    ''' Btn holds whichever label raised the latest event. Every label handler overwrites it, so it
    ''' keeps no state between events.
    ''' </summary>
    Dim Btn As Label

    ''' <summary>
    ''' This handles every site except cancel. The safe site settles its mining result at once, and
    ''' each battle site loads the opponent into ready and hands off to it.
    ''' </summary>
    Private Sub tetu1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tetu1.Click, tetu2.Click, koutetu.Click, misuriru.Click, oriharu.Click, adaman.Click, kurisutaru.Click, kokuyou.Click, kobit.Click
        ' The Select below branches on Btn.Name, so sender has to be stored in the shared Btn
        ' field before anything else reads it.
        Btn = sender
        ' bukiAri starts False and only the loop below can set it, so it stays False unless some
        ' weapon entry has a name.
        Dim bukiAri As Boolean = False
        ' A weapon counts as held when any of the first BukiY entries has a non-empty Name. This
        ' is computed for every click, but only the battle sites read it.
        For bt As Byte = 0 To BukiY - 1
            ' VB string comparison treats a Nothing Name the same as "", so an entry whose Name
            ' was never set counts as empty, just like a cleared one.
            If Buki(bt).Name <> "" Then
                bukiAri = True
                ' One named weapon is enough to allow battle, so the scan stops at the first match
                ' and skips the remaining entries.
                Exit For
            End If
        Next
        ' The cases key on the control Name, so renaming a label in the designer drops its site
        ' from this Select without any error.
        Select Case Btn.Name
            ' This is the only case that never reads bukiAri, so a player with no weapon can still
            ' mine here.
            Case "tetu1" '鉄鋼採掘場１
                ' Action is not declared on this form. Each case stores its own number in it, from
                ' 0 for this site up to 8 for kobit, so it records which site was chosen last.
                Action = 0
                ' Randomize seeds the generator from the system timer, so the ore-or-scrap draw
                ' below differs from run to run.
                Randomize()
                ' Rnd with a positive argument returns the next number in the sequence, so num is
                ' 1 to 100. Values 31 to 100 give ore, about 70%, and 1 to 30 give scrap.
                Dim num As Integer = Int(Rnd(10) * 100) + 1
                ' The safe site pays no prize, so the prize shown on the result screen is reset to
                ' 0 before it opens.
                result.syokin.Text = 0
                ' The Case Is > 30 arm takes 31 to 100 and Case Else takes 1 to 30. Moving the 30
                ' shifts the ore-to-scrap split one point per step.
                Select Case num
                    ' num > 30 gives ore; anything else, 1 to 30, gives scrap.
                    Case Is > 30
                    ' The same name is written into the storage slot and the result label, so both
                    ' screens always agree on what was found.
                    Dim name As String = "鉄鉱石"
                    ' Ore fills the first empty slot from the top. kou0 and kou1 are always
                    ' usable, and kouN is used only while N < KouY, so KouY sets how many slots
                    ' count.
                    If kouko1.kou0.Text = "" Then
                        ' Once kou0 takes the ore, the ElseIf chain ends here. Each find fills
                        ' exactly one slot, never more than one.
                        kouko1.kou0.Text = name
                        ' Ore comes one piece at a time, so the result label shows the bare name
                        ' with no count, unlike the scrap branch.
                        result.get1.Text = name
                    ElseIf kouko1.kou1.Text = "" Then
                        kouko1.kou1.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou2.Text = "" And 2 < KouY Then
                        kouko1.kou2.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou3.Text = "" And 3 < KouY Then
                        kouko1.kou3.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou4.Text = "" And 4 < KouY Then
                        kouko1.kou4.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou5.Text = "" And 5 < KouY Then
                        kouko1.kou5.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou6.Text = "" And 6 < KouY Then
                        kouko1.kou6.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou7.Text = "" And 7 < KouY Then
                        kouko1.kou7.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou8.Text = "" And 8 < KouY Then
                        kouko1.kou8.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou9.Text = "" And 9 < KouY Then
                        kouko1.kou9.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou10.Text = "" And 10 < KouY Then
                        kouko1.kou10.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou11.Text = "" And 11 < KouY Then
                        kouko1.kou11.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou12.Text = "" And 12 < KouY Then
                        kouko1.kou12.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou13.Text = "" And 13 < KouY Then
                        kouko1.kou13.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou14.Text = "" And 14 < KouY Then
                        kouko1.kou14.Text = name
                        result.get1.Text = name
                    ElseIf kouko1.kou15.Text = "" And 15 < KouY Then
                        kouko1.kou15.Text = name
                        result.get1.Text = name
                    Else
                        ' The result label is blanked so an earlier find is not shown again,
                        ' because the result form still opens below even when nothing was stored.
                        result.get1.Text = ""
                        ' MsgBox is modal, so the player dismisses this warning before the result
                        ' form appears.
                        MsgBox("鉱石倉庫がいっぱいなので鉱石を入手できなかった。", MsgBoxStyle.OkOnly, "鉱石容量限界")
                    End If
                    ' This branch is the scrap outcome.
                    Case Else
                    ' sozaiko stays empty unless the scan below finds a label already holding the
                    ' scrap name. That empty value is what sends control to the new-slot branch.
                    Dim sozaiko As String = ""
                    ' The same name string serves as the search key for existing stacks and as the
                    ' value written into a new slot, so the two must stay identical.
                    Dim name As String = "鉄くず"
                    ' The generator is reseeded from the timer before the batch size is drawn.
                    Randomize()
                    ' Scrap comes in batches of 1 to 10.
                    Dim num2 As Integer = Int(Rnd(10) * 10) + 1
                    ' This scans every Label on the storage form. When several hold the scrap
                    ' name, the last one in Controls order wins, and only names so0 to so15 are
                    ' handled below.
                    For Each ctl As Control In sozaiko1.Controls
                        ' Each material slot pairs a name label soN with a count label koN. Only
                        ' the name labels can hold this text, so a match yields a soN name.
                        If TypeOf ctl Is Label AndAlso ctl.Text = name Then
                            ' The loop has no Exit, so a later matching label overwrites an
                            ' earlier one, as the comment above describes.
                            sozaiko = ctl.Name
                        End If
                    Next
                    ' An existing stack of the same scrap is topped up; only when none exists is a
                    ' new slot opened below.
                    If sozaiko <> "" Then
                        ' Each soN case updates its paired koN count label. A matched name outside
                        ' so0 to so15 falls through every case, and nothing is stored.
                        Select Case sozaiko
                            Case "so0"
                                ' Slot so0 is capped by the sum: with 95 held and 8 found, 103 is
                                ' over 99, so num2 becomes 4, the slot is set to 99 and the result
                                ' shows "鉄くず 4".
                                If Val(sozaiko1.ko0.Text) + num2 <= 99 Then
                                    ' Val reads the count text as a Double, treating an empty
                                    ' label as 0. The sum is written back as text, so 12 held and
                                    ' 7 found leaves "19".
                                    sozaiko1.ko0.Text = Val(sozaiko1.ko0.Text) + num2
                                    ' The result shows the full batch because it fit, for example
                                    ' "鉄くず 7" when 7 were found.
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Str puts a leading space before positive numbers, so the
                                    ' result reads "鉄くず 4".
                                    num2 = 99 - Val(sozaiko1.ko0.Text)
                                    ' Here the result is set before the slot, while later cases
                                    ' set the slot first. The order has no effect, because num2 is
                                    ' already final.
                                    result.get1.Text = name & Str(num2)
                                    ' The count is pinned at the 99 cap, so the slot can never
                                    ' show more than 99 of one material.
                                    sozaiko1.ko0.Text = 99
                                    ' The warning appears after the slot and result are updated,
                                    ' so closing it changes nothing that was already stored.
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so1"
                                ' From so1 on, the same sum test as so0: what fits is taken in
                                ' full. Over 99 the count is set to 99 and num2 becomes the
                                ' difference, so 93 held and 8 found gives 6.
                                If Val(sozaiko1.ko1.Text) + num2 <= 99 Then
                                    ' Same top-up as so0: 40 held and 10 found writes "50" and
                                    ' shows "鉄くず 10".
                                    sozaiko1.ko1.Text = Val(sozaiko1.ko1.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' When the slot is already full, the difference is zero: 99
                                    ' held and 5 found gives num2 = 0, the result reads "鉄くず 0",
                                    ' and the warning still appears.
                                    num2 = 99 - Val(sozaiko1.ko1.Text)
                                    sozaiko1.ko1.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            ' so2 to so15 repeat the so1 pattern exactly, each reading and writing
                            ' only its own koN label. A change to the cap must be made in every
                            ' case.
                            Case "so2"
                                If Val(sozaiko1.ko2.Text) + num2 <= 99 Then
                                    sozaiko1.ko2.Text = Val(sozaiko1.ko2.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' With 97 held and 10 found, 107 exceeds 99, so num2 becomes 2
                                    ' and the result shows "鉄くず 2".
                                    num2 = 99 - Val(sozaiko1.ko2.Text)
                                    sozaiko1.ko2.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so3"
                                If Val(sozaiko1.ko3.Text) + num2 <= 99 Then
                                    sozaiko1.ko3.Text = Val(sozaiko1.ko3.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' The cap arithmetic is identical here. Only the label index
                                    ' changes.
                                    num2 = 99 - Val(sozaiko1.ko3.Text)
                                    sozaiko1.ko3.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so4"
                                If Val(sozaiko1.ko4.Text) + num2 <= 99 Then
                                    sozaiko1.ko4.Text = Val(sozaiko1.ko4.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' num2 is overwritten with the amount actually added, so the
                                    ' result never reports more than went into storage.
                                    num2 = 99 - Val(sozaiko1.ko4.Text)
                                    sozaiko1.ko4.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so5"
                                If Val(sozaiko1.ko5.Text) + num2 <= 99 Then
                                    sozaiko1.ko5.Text = Val(sozaiko1.ko5.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling as the earlier slots, applied to ko5.
                                    num2 = 99 - Val(sozaiko1.ko5.Text)
                                    sozaiko1.ko5.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so6"
                                If Val(sozaiko1.ko6.Text) + num2 <= 99 Then
                                    sozaiko1.ko6.Text = Val(sozaiko1.ko6.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko6.
                                    num2 = 99 - Val(sozaiko1.ko6.Text)
                                    sozaiko1.ko6.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so7"
                                If Val(sozaiko1.ko7.Text) + num2 <= 99 Then
                                    sozaiko1.ko7.Text = Val(sozaiko1.ko7.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko7.
                                    num2 = 99 - Val(sozaiko1.ko7.Text)
                                    sozaiko1.ko7.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so8"
                                If Val(sozaiko1.ko8.Text) + num2 <= 99 Then
                                    sozaiko1.ko8.Text = Val(sozaiko1.ko8.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko8.
                                    num2 = 99 - Val(sozaiko1.ko8.Text)
                                    sozaiko1.ko8.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so9"
                                If Val(sozaiko1.ko9.Text) + num2 <= 99 Then
                                    sozaiko1.ko9.Text = Val(sozaiko1.ko9.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko9.
                                    num2 = 99 - Val(sozaiko1.ko9.Text)
                                    sozaiko1.ko9.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so10"
                                If Val(sozaiko1.ko10.Text) + num2 <= 99 Then
                                    sozaiko1.ko10.Text = Val(sozaiko1.ko10.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko10.
                                    num2 = 99 - Val(sozaiko1.ko10.Text)
                                    sozaiko1.ko10.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so11"
                                If Val(sozaiko1.ko11.Text) + num2 <= 99 Then
                                    sozaiko1.ko11.Text = Val(sozaiko1.ko11.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko11.
                                    num2 = 99 - Val(sozaiko1.ko11.Text)
                                    sozaiko1.ko11.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so12"
                                If Val(sozaiko1.ko12.Text) + num2 <= 99 Then
                                    sozaiko1.ko12.Text = Val(sozaiko1.ko12.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko12.
                                    num2 = 99 - Val(sozaiko1.ko12.Text)
                                    sozaiko1.ko12.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so13"
                                If Val(sozaiko1.ko13.Text) + num2 <= 99 Then
                                    sozaiko1.ko13.Text = Val(sozaiko1.ko13.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko13.
                                    num2 = 99 - Val(sozaiko1.ko13.Text)
                                    sozaiko1.ko13.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so14"
                                If Val(sozaiko1.ko14.Text) + num2 <= 99 Then
                                    sozaiko1.ko14.Text = Val(sozaiko1.ko14.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko14.
                                    num2 = 99 - Val(sozaiko1.ko14.Text)
                                    sozaiko1.ko14.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so15"
                                If Val(sozaiko1.ko15.Text) + num2 <= 99 Then
                                    sozaiko1.ko15.Text = Val(sozaiko1.ko15.Text) + num2
                                    result.get1.Text = name & Str(num2)
                                Else
                                    ' Same cap handling, applied to ko15, the last slot checked by
                                    ' name.
                                    num2 = 99 - Val(sozaiko1.ko15.Text)
                                    sozaiko1.ko15.Text = 99
                                    result.get1.Text = name & Str(num2)
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                        End Select
                    Else
                        ' A new stack takes the first empty slot. so0 and so1 are always usable,
                        ' and soN needs N < SozaiY, the same rule as the ore slots.
                        If sozaiko1.so0.Text = "" Then
                            sozaiko1.so0.Text = name
                            ' A new stack starts at the drawn batch size, 1 to 10, which is always
                            ' under the 99 cap, so no cap check is needed here.
                            sozaiko1.ko0.Text = num2
                            ' A new stack reports the full batch, for example "鉄くず 3", since
                            ' nothing could be refused.
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so1.Text = "" Then
                            sozaiko1.so1.Text = name
                            sozaiko1.ko1.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so2.Text = "" And 2 < SozaiY Then
                            sozaiko1.so2.Text = name
                            ' The count label is written together with the name label, so a slot
                            ' never carries a name without a count.
                            sozaiko1.ko2.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so3.Text = "" And 3 < SozaiY Then
                            sozaiko1.so3.Text = name
                            sozaiko1.ko3.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so4.Text = "" And 4 < SozaiY Then
                            sozaiko1.so4.Text = name
                            sozaiko1.ko4.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so5.Text = "" And 5 < SozaiY Then
                            sozaiko1.so5.Text = name
                            sozaiko1.ko5.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so6.Text = "" And 6 < SozaiY Then
                            sozaiko1.so6.Text = name
                            sozaiko1.ko6.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so7.Text = "" And 7 < SozaiY Then
                            sozaiko1.so7.Text = name
                            sozaiko1.ko7.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so8.Text = "" And 8 < SozaiY Then
                            sozaiko1.so8.Text = name
                            sozaiko1.ko8.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so9.Text = "" And 9 < SozaiY Then
                            sozaiko1.so9.Text = name
                            sozaiko1.ko9.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so10.Text = "" And 10 < SozaiY Then
                            sozaiko1.so10.Text = name
                            sozaiko1.ko10.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so11.Text = "" And 11 < SozaiY Then
                            sozaiko1.so11.Text = name
                            sozaiko1.ko11.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so12.Text = "" And 12 < SozaiY Then
                            sozaiko1.so12.Text = name
                            sozaiko1.ko12.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so13.Text = "" And 13 < SozaiY Then
                            sozaiko1.so13.Text = name
                            sozaiko1.ko13.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so14.Text = "" And 14 < SozaiY Then
                            sozaiko1.so14.Text = name
                            sozaiko1.ko14.Text = num2
                            result.get1.Text = name & Str(num2)
                        ElseIf sozaiko1.so15.Text = "" And 15 < SozaiY Then
                            sozaiko1.so15.Text = name
                            sozaiko1.ko15.Text = num2
                            result.get1.Text = name & Str(num2)
                        Else
                            ' Every usable slot is taken by other materials, so the scrap is
                            ' dropped and the result label is blanked, as in the ore branch.
                            result.get1.Text = ""
                            MsgBox("素材倉庫がいっぱいなので素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                        End If
                    End If
                End Select
                ' The next form is shown and moved to this form's position before this one hides,
                ' so the window appears not to move.
                result.Show()
                ' Location is this form's position, so result opens exactly where the site list
                ' stood.
                result.Location = Location
                ' Hide keeps this form instance alive, so it can be shown again later with its
                ' controls as they were.
                Me.Hide()
            ' This site and every case below it lead to battle, and each runs only when bukiAri is
            ' True.
            Case "tetu2" '鉄鋼採掘場２
                '武器チェック
                If bukiAri = True Then
                    ' Action = 1 marks this site for whatever reads Action once the battle starts.
                    Action = 1
                    ' The player's name is copied from the main menu form into ready, so ready
                    ' shows the name as main1 holds it now.
                    ready.Rname.Text = main1.namae.Text
                    ' Opponent name, weapon name and weapon type are fixed per site. Only the
                    ' numeric stats below scale with clear.
                    ready.Rename.Text = "山賊"
                    ready.RWname.Text = "賊魂"
                    ready.Rebukisyu.Text = "手斧"
                    ' Every opponent stat is its base times (clear + 1), so with clear = 2 the
                    ' bandit gets REWAP 150, REkin 450 and Regi 300.
                    ready.REWAP.Text = 50 * (Val(main1.clear.Text) + 1)
                    ' REW is the base plus clear, not multiplied, so it grows by one per clear: 2,
                    ' 3, 4 and so on.
                    ready.REW.Text = 2 + Val(main1.clear.Text)
                    ' If main1.clear is empty or not numeric, Val gives 0, so each stat falls back
                    ' to its base, here REkin 150.
                    ready.REkin.Text = 150 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 100 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 100 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 130 * (Val(main1.clear.Text) + 1)
                    ' ready is shown, then moved, then this form hides. This is the same hand-off
                    ' order used for result.
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    ' With no weapon nothing is changed except Btn, and this form stays open so
                    ' another site can be chosen.
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            Case "koutetu" '鋼鉄採掘場
                '武器チェック
                If bukiAri = True Then
                    ' Action = 2 marks this site.
                    Action = 2
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "金太郎"
                    ready.RWname.Text = "MA・SA・KA・RI"
                    ready.Rebukisyu.Text = "大斧"
                    ' With clear = 1 the stats double: REWAP 1000, REkin 2000, Regi 600, Retai
                    ' 1600, Resyun 1200, and REW 4.
                    ready.REWAP.Text = 500 * (Val(main1.clear.Text) + 1)
                    ' REW grows additively from base 3, while every other stat grows
                    ' multiplicatively.
                    ready.REW.Text = 3 + Val(main1.clear.Text)
                    ready.REkin.Text = 1000 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 300 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 800 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 600 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            Case "misuriru" 'ミスリル採掘場
                '武器チェック
                If bukiAri = True Then
                    ' Action = 3 marks this site.
                    Action = 3
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "女弁慶"
                    ready.RWname.Text = "我田引水"
                    ready.Rebukisyu.Text = "薙刀"
                    ' With clear = 0 the opponent stats are the bases: REWAP 600, REkin 1000, Regi
                    ' 1500, Retai 800, Resyun 1200.
                    ready.REWAP.Text = 600 * (Val(main1.clear.Text) + 1)
                    ' Adding a fractional base writes a decimal into the text, for example "4.5"
                    ' when clear is 1.
                    ready.REW.Text = 3.5 + Val(main1.clear.Text)
                    ready.REkin.Text = 1000 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 1500 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 800 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 1200 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            Case "oriharu" 'オリハルコン採掘場
                '武器チェック
                If bukiAri = True Then
                    ' Action = 4 marks this site.
                    Action = 4
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "飛忍"
                    ready.RWname.Text = "血桜"
                    ready.Rebukisyu.Text = "短刀"
                    ready.REWAP.Text = 650 * (Val(main1.clear.Text) + 1)
                    ' The base 2.7 is lower than the bases at the two previous sites, so with
                    ' clear = 2 REW reads 4.7 here against 5.5 at misuriru.
                    ready.REW.Text = 2.7 + Val(main1.clear.Text)
                    ready.REkin.Text = 2700 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 4000 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 1500 * (Val(main1.clear.Text) + 1)
                    ' Resyun has the largest base of this site's stats, 6400, so with clear = 1 it
                    ' becomes 12800.
                    ready.Resyun.Text = 6400 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            Case "adaman" 'アダマンタイト採掘場
                '武器チェック
                If bukiAri = True Then
                    ' Action = 5 marks this site.
                    Action = 5
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "フェイナ"
                    ready.RWname.Text = "月下美人"
                    ready.Rebukisyu.Text = "大剣"
                    ' With clear = 0 this site gives REWAP 2000, REW 5, REkin 7000, Regi 4000,
                    ' Retai 8000, Resyun 3000.
                    ready.REWAP.Text = 2000 * (Val(main1.clear.Text) + 1)
                    ready.REW.Text = 5 + Val(main1.clear.Text)
                    ready.REkin.Text = 7000 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 4000 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 8000 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 3000 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            Case "kurisutaru" 'クリスタル採掘場
                '武器チェック
                If bukiAri = True Then
                    ' Action = 6 marks this site.
                    Action = 6
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "ヴァルキリー"
                    ready.RWname.Text = "恍惚のレクイエム"
                    ready.Rebukisyu.Text = "細剣"
                    ready.REWAP.Text = 1500 * (Val(main1.clear.Text) + 1)
                    ' The two-decimal base carries into the text: with clear = 1, REW reads
                    ' "4.57".
                    ready.REW.Text = 3.57 + Val(main1.clear.Text)
                    ready.REkin.Text = 8500 * (Val(main1.clear.Text) + 1)
                    ' Regi's base of 20000 is the largest of any stat before kobit, so with clear
                    ' = 2 it reaches 60000.
                    ready.Regi.Text = 20000 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 5900 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 13000 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            Case "kokuyou" '黒曜石採掘場
                '武器チェック
                If bukiAri = True Then
                    ' Action = 7 marks this site.
                    Action = 7
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "黒騎士"
                    ready.RWname.Text = "煉獄"
                    ready.Rebukisyu.Text = "槍"
                    ' With clear = 1 the stats become REWAP 8000, REkin 32000, Regi 30000, Retai
                    ' 19000, Resyun 30000, and REW is 6.
                    ready.REWAP.Text = 4000 * (Val(main1.clear.Text) + 1)
                    ready.REW.Text = 5 + Val(main1.clear.Text)
                    ready.REkin.Text = 16000 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 15000 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 9500 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 15000 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
            ' kobit starts with Visible = False, so this case runs only after the label has been
            ' made visible.
            Case "kobit" 'こびっとの館
                '武器チェック
                If bukiAri = True Then
                    ' Action = 8, the highest value any case stores, marks this last site.
                    Action = 8
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = "こびっと"
                    ready.RWname.Text = " - True End - "
                    ready.Rebukisyu.Text = "長剣"
                    ' All four body stats share the base 50000, so with clear = 1 each reads
                    ' 100000 and REWAP reads 20000.
                    ready.REWAP.Text = 10000 * (Val(main1.clear.Text) + 1)
                    ready.REW.Text = 10 + Val(main1.clear.Text)
                    ready.REkin.Text = 50000 * (Val(main1.clear.Text) + 1)
                    ready.Regi.Text = 50000 * (Val(main1.clear.Text) + 1)
                    ready.Retai.Text = 50000 * (Val(main1.clear.Text) + 1)
                    ready.Resyun.Text = 50000 * (Val(main1.clear.Text) + 1)
                    ready.Show()
                    ready.Location = Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", MsgBoxStyle.OkOnly, "所持武器なし")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Assigning sender to a Label relies on implicit conversion. Only labels are wired to these
    ''' handlers.
    ''' </summary>
    Private Sub adaman_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tetu1.MouseLeave, tetu2.MouseLeave, koutetu.MouseLeave, misuriru.MouseLeave, oriharu.MouseLeave, adaman.MouseLeave, kurisutaru.MouseLeave, kokuyou.MouseLeave, kobit.MouseLeave, cancel.MouseLeave
        ' MouseLeave is wired to cancel as well as the sites, so every label handled here returns
        ' to the black background.
        Btn = sender
        ' Only the color is reset. The help text keeps the last description until the form's own
        ' MouseMove replaces it.
        Btn.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' The highlight turns gray on every move, and MouseLeave turns it back to black.
    ''' </summary>
    Private Sub adaman_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tetu1.MouseMove, tetu2.MouseMove, koutetu.MouseMove, misuriru.MouseMove, oriharu.MouseMove, adaman.MouseMove, kurisutaru.MouseMove, kokuyou.MouseMove, kobit.MouseMove, cancel.MouseMove
        ' MouseMove fires repeatedly while the pointer moves, so the color and help text below are
        ' reassigned on each event, not once on entry.
        Btn = sender
        ' Gray stays until MouseLeave runs, so at most one label shows gray once the pointer has
        ' left the others.
        Btn.BackColor = Color.Gray
        ' This matches on the label's Text, while the click handler matches on its Name. Renaming
        ' a label's text in the designer silently blanks its description here.
        Select Case Btn.Text
            ' The Select has no Case Else, so a label whose Text matches no case leaves help
            ' showing whatever it held before.
            Case "鉄鋼採掘場１"
                ' This description is the only one that calls a site safe, matching the click
                ' handler, where this site alone skips the weapon check.
                help.Text = "採掘の盛んな鉄鋼採掘場です。質のよい鉱石は望めませんが、安全に採掘することができます。"
            Case "鉄鋼採掘場２"
                ' This and the descriptions below are plain text for the player. They do not
                ' affect the battle stats set in the click handler.
                help.Text = "まだ発見されて間もない鉄鋼採掘場です。まだ質のよい鉱石が眠っていると噂されていますが、山賊が出没するそうです。"
            Case "鋼鉄採掘場"
                help.Text = "鉄鉱石でも特に質のよい鉱石が発掘される採掘場です。しかし不審者がよく目撃されています。"
            Case "ミスリル採掘場"
                help.Text = "非常に質の高い新種の鉱石が採掘される場所です。"
            Case "オリハルコン採掘場"
                help.Text = "軽くて硬い鉱石が発掘されると噂される場所です。大変な難所にあり、労働者より冒険者が時折訪れる場所です。"
            Case "アダマンタイト採掘場"
                help.Text = "非常に重く、硬い鉱石があると噂される場所です。"
            Case "クリスタル採掘場"
                help.Text = "宝石のように美しい鉱石があると噂される場所です。ここを目指して行方不明になる冒険者が後を絶ちません。"
            Case "黒曜石採掘場"
                help.Text = "詳細は不明ですが、今までにない硬度と重さを持つ鉱石がここで発見されたそうです。"
            Case "こびっとの館"
                help.Text = "深い山中にある一軒家です。家の前の看板には「美しい鉱石を無料で差し上げます。ただ」と書かれており、その先はよく読めません。"
            ' The cancel label shares this handler, so its Text gets its own case alongside the
            ' sites.
            Case "メインメニューに戻る"
                help.Text = "メインメニューに戻ります。"
        End Select
    End Sub
    ''' <summary>
    ''' Returns to the main menu at this form's position. The cancel label is not wired to the site
    ''' click handler, so it never runs a site.
    ''' </summary>
    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        ' main1 is shown and moved before this form hides, so the main menu takes this window's
        ' place without a jump.
        main1.Show()
        main1.Location = Location
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Moving over the empty form area restores the general guidance, because moving over a label
    ''' does not raise this form's MouseMove.
    ''' </summary>
    Private Sub saikutu1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The guidance names the one site that needs no weapon, the same rule the click handler
        ' enforces with bukiAri.
        help.Text = "鉱石を採掘に行く場所を選んでください。「鉄鉱採掘場１」以外は戦闘になるので武器を所持（武器庫に武器がある状態）していないと行けません。注意してください。"
    End Sub
End Class
