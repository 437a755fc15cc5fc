''' <summary>
''' Runs a shop screen where the player spends money on materials and ores, writing each purchase
''' into the storage forms sozaiko1 and kouko1 and the new balance into main1. Picking an entry in
''' SList or KList puts a price into Sne or Kne, and the buy handler later reads that price back
''' from the label text, so the price in use is whatever the last selection set. Money is held
''' twice, in Ssikin here and in main1.sikin, and every charge in this class subtracts the same
''' amount from both. The Btn field is shared by the click, hover and leave handlers, so the leave
''' handler can restore the label the pointer last hovered. Leaving the shop hides this form instead
''' of closing it, so its state survives until the next visit.
''' </summary>
Public Class orosi

    ''' <summary>
    ''' Holds the last command label that raised a click or hover event. MouseLeave colours this
    ''' label back to black, so MouseMove has to assign it before any leave event uses it.
    ''' </summary>
    Dim Btn As Label
    ''' <summary>
    ''' Shared by both buy labels. The branch is chosen by the label's caption, so changing the
    ''' caption text on either label makes that label's purchase path do nothing.
    ''' </summary>
    Private Sub Sbuy_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Sbuy.Click, Kbuy.Click
        ' The cast works because Sbuy and Kbuy are labels. Wiring a non-Label control to this
        ' handler would throw here.
        Btn = CType(sender, Label)

        ' Any caption other than the two listed falls through, and nothing is bought.
        Select Case Btn.Text

            ' This is the material path. It charges the lot price in Sne and either adds to the
            ' storage slot that already holds the selected material or claims a blank slot.
            Case "素材を買う"

                ' Funds are compared with the full lot price even when the clamp branch later
                ' charges less, so a nearly full slot still needs the whole lot price in hand.
                ' Equal funds pass: with 2000 in hand and a lot price of 2000, the balance ends at
                ' 0.
                If Val(Ssikin.Text) < Val(Sne.Text) Then
                    ' When funds are short nothing else runs, and both balances and storage stay
                    ' as they were.
                    MsgBox("資金が足りないので鉱石を購入できません。", MsgBoxStyle.OkOnly, "資金不足")
                Else
                    ' Receives the control name of the storage label whose caption equals the
                    ' chosen material. It stays empty when the material is not yet stored, which
                    ' sends control to the new-slot branch below.
                    Dim sozaiko As String = ""
                    ' A material purchase is one lot of 10, and it is charged the lot price shown
                    ' in Sne, or its share for the units that fit.
                    Dim Ksu As Integer = 10

                    ' SList.Text is the selected material name. It is matched against the storage
                    ' captions character for character, so the list entries and the names written
                    ' into slots must be identical strings.
                    Dim Sozaimei As String = SList.Text
                    Dim ctrl As Control
                    ' The loop does not stop at the first hit, so if several labels carry the same
                    ' caption, the last one in the Controls collection wins. Only Label controls
                    ' are compared.
                    For Each ctrl In sozaiko1.Controls
                        If TypeOf ctrl Is Label AndAlso ctrl.Text = Sozaimei Then
                            sozaiko = ctrl.Name
                        End If
                    Next

                    ' A found slot gets more units added to its count. Otherwise the material has
                    ' no slot yet, and a blank one is claimed further down.
                    If sozaiko <> "" Then
                        ' A matching label whose name is not one of so0 to so15 falls through
                        ' every Case. In that case nothing is added or charged and no message
                        ' appears.
                        Select Case sozaiko
                            Case "so0"
                                ' Each name label soN has a paired count label koN. Counts are
                                ' stored as text and parsed again with Val each time they are read
                                ' here.
                                If Val(sozaiko1.ko0.Text) + Ksu <= 99 Then
                                    sozaiko1.ko0.Text = Val(sozaiko1.ko0.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    ' main1 keeps its own copy of the money. It is reduced right
                                    ' after the local copy so both show the same balance.
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    ' Clamp branch for the first slot: the count is forced to 99
                                    ' and only the part of the lot that fits is charged. At 95,
                                    ' 4 more fit, so four tenths of the lot price are deducted.
                                    Ksu = 99 - Val(sozaiko1.ko0.Text)
                                    sozaiko1.ko0.Text = 99
                                    ' The division is floating point. With a lot price of 100 and
                                    ' 3 units that fit, the charge is 30, and it is subtracted
                                    ' from both balances the same way as a full purchase.
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    ' Both messages appear even when the slot was already at 99.
                                    ' In that case Ksu is 0, so no count or money changed.
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so1"
                                ' Slots 1 to 15 test the current count against 90 instead of the
                                ' sum. Counts up to 89 take the full lot (89 + 10 = 99). Counts
                                ' from 90 to 99 take the clamp branch, which sets 99 and charges
                                ' only for the units that fit, nothing when the count was 99.
                                If Val(sozaiko1.ko1.Text) < 90 Then
                                    sozaiko1.ko1.Text = Val(sozaiko1.ko1.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    ' Ksu is reused as the number of units that fit. For a count
                                    ' of 92 it becomes 7, and seven tenths of the lot price are
                                    ' charged, so a lot price of 3000 costs 2100.
                                    Ksu = 99 - Val(sozaiko1.ko1.Text)
                                    sozaiko1.ko1.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            ' The same pattern repeats for every slot up to so15, and only the
                            ' slot and count labels differ. A change to the stacking or charging
                            ' rule has to be made in every case from so0 to so15.
                            Case "so2"
                                If Val(sozaiko1.ko2.Text) < 90 Then
                                    sozaiko1.ko2.Text = Val(sozaiko1.ko2.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko2.Text)
                                    sozaiko1.ko2.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so3"
                                If Val(sozaiko1.ko3.Text) < 90 Then
                                    sozaiko1.ko3.Text = Val(sozaiko1.ko3.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko3.Text)
                                    sozaiko1.ko3.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so4"
                                If Val(sozaiko1.ko4.Text) < 90 Then
                                    sozaiko1.ko4.Text = Val(sozaiko1.ko4.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko4.Text)
                                    sozaiko1.ko4.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so5"
                                If Val(sozaiko1.ko5.Text) < 90 Then
                                    sozaiko1.ko5.Text = Val(sozaiko1.ko5.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko5.Text)
                                    sozaiko1.ko5.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so6"
                                If Val(sozaiko1.ko6.Text) < 90 Then
                                    sozaiko1.ko6.Text = Val(sozaiko1.ko6.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko6.Text)
                                    sozaiko1.ko6.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so7"
                                If Val(sozaiko1.ko7.Text) < 90 Then
                                    sozaiko1.ko7.Text = Val(sozaiko1.ko7.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko7.Text)
                                    sozaiko1.ko7.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so8"
                                If Val(sozaiko1.ko8.Text) < 90 Then
                                    sozaiko1.ko8.Text = Val(sozaiko1.ko8.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko8.Text)
                                    sozaiko1.ko8.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so9"
                                If Val(sozaiko1.ko9.Text) < 90 Then
                                    sozaiko1.ko9.Text = Val(sozaiko1.ko9.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko9.Text)
                                    sozaiko1.ko9.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so10"
                                If Val(sozaiko1.ko10.Text) < 90 Then
                                    sozaiko1.ko10.Text = Val(sozaiko1.ko10.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko10.Text)
                                    sozaiko1.ko10.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so11"
                                If Val(sozaiko1.ko11.Text) < 90 Then
                                    sozaiko1.ko11.Text = Val(sozaiko1.ko11.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko11.Text)
                                    sozaiko1.ko11.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so12"
                                If Val(sozaiko1.ko12.Text) < 90 Then
                                    sozaiko1.ko12.Text = Val(sozaiko1.ko12.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko12.Text)
                                    sozaiko1.ko12.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so13"
                                If Val(sozaiko1.ko13.Text) < 90 Then
                                    sozaiko1.ko13.Text = Val(sozaiko1.ko13.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko13.Text)
                                    sozaiko1.ko13.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so14"
                                If Val(sozaiko1.ko14.Text) < 90 Then
                                    sozaiko1.ko14.Text = Val(sozaiko1.ko14.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko14.Text)
                                    sozaiko1.ko14.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                            Case "so15"
                                If Val(sozaiko1.ko15.Text) < 90 Then
                                    sozaiko1.ko15.Text = Val(sozaiko1.ko15.Text) + Ksu
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                Else
                                    Ksu = 99 - Val(sozaiko1.ko15.Text)
                                    sozaiko1.ko15.Text = 99
                                    Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text) * Ksu / 10
                                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text) * Ksu / 10
                                    MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                                    MsgBox("素材倉庫には同じ種類の素材を１００個以上持てないので、全ての素材を入手できなかった。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                                End If
                        End Select
                    Else
                        ' Slots are filled in order from so0. so0 and so1 are used whenever their
                        ' name is blank. From so2 onward slot N is used only while N < SozaiY, so
                        ' SozaiY sets how many kinds of material can be held. A new slot starts at
                        ' Ksu, one lot of 10.
                        If sozaiko1.so0.Text = "" Then
                            ' A slot counts as free only while its name label is empty. The count
                            ' label is overwritten rather than added to, so any number left in koN
                            ' is discarded.
                            sozaiko1.so0.Text = Sozaimei
                            ' Ksu is still 10 on this path because no clamp ran, so a new slot
                            ' starts at one lot and is charged the full lot price.
                            sozaiko1.ko0.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so1.Text = "" Then
                            sozaiko1.so1.Text = Sozaimei
                            sozaiko1.ko1.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so2.Text = "" AndAlso 2 < SozaiY Then
                            sozaiko1.so2.Text = Sozaimei
                            sozaiko1.ko2.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so3.Text = "" AndAlso 3 < SozaiY Then
                            sozaiko1.so3.Text = Sozaimei
                            sozaiko1.ko3.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so4.Text = "" AndAlso 4 < SozaiY Then
                            sozaiko1.so4.Text = Sozaimei
                            sozaiko1.ko4.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so5.Text = "" AndAlso 5 < SozaiY Then
                            sozaiko1.so5.Text = Sozaimei
                            sozaiko1.ko5.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so6.Text = "" AndAlso 6 < SozaiY Then
                            sozaiko1.so6.Text = Sozaimei
                            sozaiko1.ko6.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so7.Text = "" AndAlso 7 < SozaiY Then
                            sozaiko1.so7.Text = Sozaimei
                            sozaiko1.ko7.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so8.Text = "" AndAlso 8 < SozaiY Then
                            sozaiko1.so8.Text = Sozaimei
                            sozaiko1.ko8.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so9.Text = "" AndAlso 9 < SozaiY Then
                            sozaiko1.so9.Text = Sozaimei
                            sozaiko1.ko9.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so10.Text = "" AndAlso 10 < SozaiY Then
                            sozaiko1.so10.Text = Sozaimei
                            sozaiko1.ko10.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so11.Text = "" AndAlso 11 < SozaiY Then
                            sozaiko1.so11.Text = Sozaimei
                            sozaiko1.ko11.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so12.Text = "" AndAlso 12 < SozaiY Then
                            sozaiko1.so12.Text = Sozaimei
                            sozaiko1.ko12.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so13.Text = "" AndAlso 13 < SozaiY Then
                            sozaiko1.so13.Text = Sozaimei
                            sozaiko1.ko13.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so14.Text = "" AndAlso 14 < SozaiY Then
                            sozaiko1.so14.Text = Sozaimei
                            sozaiko1.ko14.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        ElseIf sozaiko1.so15.Text = "" AndAlso 15 < SozaiY Then
                            sozaiko1.so15.Text = Sozaimei
                            sozaiko1.ko15.Text = Ksu
                            Ssikin.Text = Val(Ssikin.Text) - Val(Sne.Text)
                            main1.sikin.Text = Val(main1.sikin.Text) - Val(Sne.Text)
                            MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                        Else
                            ' Reached when no blank slot is allowed by SozaiY. Nothing is charged.
                            MsgBox("素材倉庫がいっぱいなので素材を購入できません。", MsgBoxStyle.OkOnly, "素材倉庫容量限界")
                        End If
                    End If
                End If

            ' Ores are bought one at a time and carry no count. Each purchase takes a whole kou
            ' slot, and no existing slot is searched for the same name, so one ore can fill
            ' several slots.
            Case "鉱石を買う"

                ' The selected ore name is read here but written only if a free slot is found
                ' below.
                Dim Kou As String = KList.Text

                ' A balance equal to the price is enough, the same as in the material check, where
                ' only a smaller balance is refused.
                If Val(Ssikin.Text) >= Val(Kne.Text) Then

                    ' The first blank kou label in order receives the ore name. kou0 and kou1 are
                    ' always available, and slot N from 2 to 15 is used only while KouY is greater
                    ' than N, so a KouY of 5 allows kou0 to kou4.
                    If kouko1.kou0.Text = "" Then
                        kouko1.kou0.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou1.Text = "" Then
                        kouko1.kou1.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou2.Text = "" AndAlso KouY > 2 Then
                        kouko1.kou2.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou3.Text = "" AndAlso KouY > 3 Then
                        kouko1.kou3.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou4.Text = "" AndAlso KouY > 4 Then
                        kouko1.kou4.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou5.Text = "" AndAlso KouY > 5 Then
                        kouko1.kou5.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou6.Text = "" AndAlso KouY > 6 Then
                        kouko1.kou6.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou7.Text = "" AndAlso KouY > 7 Then
                        kouko1.kou7.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou8.Text = "" AndAlso KouY > 8 Then
                        kouko1.kou8.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou9.Text = "" AndAlso KouY > 9 Then
                        kouko1.kou9.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou10.Text = "" AndAlso KouY > 10 Then
                        kouko1.kou10.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou11.Text = "" AndAlso KouY > 11 Then
                        kouko1.kou11.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou12.Text = "" AndAlso KouY > 12 Then
                        kouko1.kou12.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou13.Text = "" AndAlso KouY > 13 Then
                        kouko1.kou13.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou14.Text = "" AndAlso KouY > 14 Then
                        kouko1.kou14.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    ElseIf kouko1.kou15.Text = "" AndAlso KouY > 15 Then
                        kouko1.kou15.Text = Kou
                        Ssikin.Text = Val(Ssikin.Text) - Val(Kne.Text)
                        main1.sikin.Text = Val(main1.sikin.Text) - Val(Kne.Text)
                        MsgBox("購入しました。", MsgBoxStyle.OkOnly, "購入確認")
                    Else
                        ' Storage is full, so nothing is charged and the balances stay unchanged.
                        MsgBox("鉱石倉庫がいっぱいなので鉱石を購入できません。", MsgBoxStyle.OkOnly, "鉱石容量限界")
                    End If

                Else
                    ' The funds check comes before the storage search, so when money is short and
                    ' storage is also full, only this message is shown.
                    MsgBox("資金が足りないので鉱石を購入できません。", MsgBoxStyle.OkOnly, "資金不足")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Handles leave for all three command labels but acts on Btn rather than sender. It relies on
    ''' MouseMove having stored the label when the pointer moved over it. Help text is not reset
    ''' here; the form's own MouseMove handler restores it.
    ''' </summary>
    Private Sub Sbuy_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sbuy.MouseLeave, Kbuy.MouseLeave, cancel.MouseLeave
        Btn.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Gives hover feedback for the three command labels. The caption selects the help text, so
    ''' these strings must match the captions used in Sbuy_Click and on the cancel label.
    ''' </summary>
    Private Sub Sbuy_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sbuy.MouseMove, Kbuy.MouseMove, cancel.MouseMove
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Gray
        ' A caption not listed leaves help.Text as it was, while the grey highlight is still
        ' applied.
        Select Case Btn.Text
            Case "素材を買う"
                help.Text = "選択した素材を購入します。素材は１０個単位の購入になります。"
            Case "鉱石を買う"
                help.Text = "選択した鉱石を購入します。"
            Case "メインメニューに戻る"
                help.Text = "メインメニューに戻ります。"

        End Select
    End Sub
    ''' <summary>
    ''' Fires only while the pointer is over the form's own surface, not over its child controls.
    ''' Moving off a command label back onto the form therefore restores the general instructions.
    ''' </summary>
    Private Sub orosi_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        help.Text = "卸問屋から素材や鉱石を購入します。左のリストから欲しい商品をクリックして選択し、右側のコマンドで購入してください。"
    End Sub

    ''' <summary>
    ''' Returns to the main menu by showing main1 at this form's position, so the window appears to
    ''' stay in place.
    ''' </summary>
    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click

        main1.Show()
        ' Copies this form's screen position so main1 appears exactly where the shop was.
        main1.Location = Location
        ' Hiding rather than closing keeps this form and its list selections and prices, so they
        ' are still set when the shop is shown again.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Maps the list position to the price of a lot of ten, written into Sne. For example, index 0
    ''' sets 100, so a full lot costs 100 and a partial lot of 4 units costs 40. Indexes outside 0
    ''' to 4, including -1 when the selection is cleared, leave the previous price in place.
    ''' </summary>
    Private Sub SList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SList.SelectedIndexChanged
        Select Case SList.SelectedIndex
            Case 0
                Sne.Text = 100
            Case 1
                Sne.Text = 2000
            Case 2
                Sne.Text = 3000
            Case 3
                Sne.Text = 10000
            Case 4
                Sne.Text = 20000
        End Select
    End Sub

    ''' <summary>
    ''' Sets the price of a single ore in Kne from the list position. For example, index 2 sets
    ''' 8000, and the buy path subtracts all of it from both balances. Indexes outside 0 to 4 leave
    ''' Kne unchanged.
    ''' </summary>
    Private Sub KList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KList.SelectedIndexChanged
        Select Case KList.SelectedIndex
            Case 0
                Kne.Text = 1000
            Case 1
                Kne.Text = 5000
            Case 2
                Kne.Text = 8000
            Case 3
                Kne.Text = 10000
            Case 4
                Kne.Text = 1000000
        End Select
    End Sub
End Class
