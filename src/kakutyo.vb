''' <summary>
''' Runs the facility-expansion screen, where six labels act as buttons and a click on one spends
''' funds to raise one of five shared level counters: YokouLV for the furnace, and BukiY, KouY,
''' SozaiY and UriY for the weapon, ore and material stores and the shop shelves. Each purchase
''' takes the price from both the local Ssikin copy and main1.sikin. It then reveals the next slot
''' on the matching form or enables kaji1 controls, and rewrites the price, current and next upkeep
''' and level labels. The two MouseMove handlers rebuild every label on the panel from those
''' counters and main1's funds, so the screen catches up with changes made elsewhere whenever the
''' pointer moves over it. Leaving through 戻る writes the combined weekly upkeep into main1 and shows
''' main1 at this form's position.
''' </summary>
Public Class kakutyo

    ''' <summary>
    ''' Holds the label last clicked or hovered. The MouseLeave handler reads it to undo the hover
    ''' colour, so Click or MouseMove must set it first.
    ''' </summary>
    Dim Btn As Label

    ''' <summary>
    ''' All six labels share this handler. Each purchase branch charges a fixed or table price,
    ''' raises one shared level and rewrites that facility's labels, while 戻る hands control back to
    ''' main1.
    ''' </summary>
    Private Sub youkaku_Click(sender As Object, e As System.EventArgs) _
        Handles youkaku.Click, bukikaku.Click, koukaku.Click, tanakaku.Click, sokaku.Click, cancel.Click
        Btn = CType(sender, Label)
        ' Captions are matched as exact strings, so a label renamed in the designer falls through
        ' every Case here and in the label MouseMove handler, and its click does nothing.
        Select Case Btn.Text
            Case "戻る"
                ' Weekly upkeep is the furnace's current upkeep in ygijihi plus 10 per level of each
                ' store. For example, levels 1, 3, 2, 2, 2 give 100 + 30 + 20 + 20 + 20 = 190.
                main1.ijihi.Text = Val(ygijihi.Text) + BukiY * 10 + KouY * 10 + SozaiY * 10 + UriY * 10
                main1.Show()
                ' Placing main1 at this form's Location before hiding keeps the visible window in
                ' the same screen spot.
                main1.Location = Me.Location
                Me.Hide()
            Case "溶鉱炉拡張実行"

                ' Buying needs funds of at least the shown Ycost and a level below 7. CDbl needs
                ' Ssikin.Text to be numeric or it raises an exception; the MouseMove handlers fill
                ' it from main1.sikin. For example, at level 1 the price is 10000, and funds of
                ' 12000 leave 2000.
                If CDbl(Ssikin.Text) >= Val(Ycost.Text) AndAlso YokouLV < 7 Then
                    YokouLV = YokouLV + 1
                    ' The price is read from Ycost before the Select below overwrites it with the
                    ' next step's price; doing the subtraction after the Select would charge the
                    ' wrong amount. main1.sikin gets the same deduction so both fund displays stay
                    ' equal.
                    Ssikin.Text = Val(Ssikin.Text) - Val(Ycost.Text)
                    main1.sikin.Text = Val(main1.sikin.Text) - Val(Ycost.Text)
                    ' Each case sets the price of the following step, the upkeep now and after
                    ' that step, the current and next furnace names, and enables the kaji1
                    ' controls tied to the new level. This handler only enables these controls,
                    ' never disables them.
                    Select Case YokouLV

                        Case 2
                            Ycost.Text = 20000
                            ygijihi.Text = 200
                            ymijihi.Text = 300
                            genzaiY.Text = "中規模溶鉱炉"
                            miraiY.Text = "大規模溶鉱炉"
                            kaji1.do20.Enabled = True

                            kaji1.do25.Enabled = True

                        Case 3
                            Ycost.Text = 30000
                            ygijihi.Text = 300
                            ymijihi.Text = 500
                            genzaiY.Text = "大規模溶鉱炉"
                            miraiY.Text = "エーテル溶鉱炉"
                            kaji1.do30.Enabled = True
                            kaji1.do35.Enabled = True

                        Case 4
                            Ycost.Text = 40000
                            ygijihi.Text = 500
                            ymijihi.Text = 1000
                            genzaiY.Text = "エーテル溶鉱炉"
                            miraiY.Text = "中規模エーテル溶鉱炉"
                            kaji1.do40.Enabled = True
                            kaji1.do45.Enabled = True
                            kaji1.do50.Enabled = True
                            kaji1.sub2.Enabled = True
                            kaji1.s2ko.Enabled = True
                        Case 5
                            Ycost.Text = 50000
                            ygijihi.Text = 1000
                            ymijihi.Text = 3000
                            genzaiY.Text = "中規模エーテル溶鉱炉"
                            miraiY.Text = "大規模エーテル溶鉱炉"
                            kaji1.do55.Enabled = True
                            kaji1.do60.Enabled = True
                            kaji1.do70.Enabled = True
                        Case 6
                            Ycost.Text = 100000
                            ygijihi.Text = 3000
                            ymijihi.Text = 5000
                            genzaiY.Text = "大規模エーテル溶鉱炉"
                            miraiY.Text = "究極エーテル溶鉱炉"
                            kaji1.do80.Enabled = True
                            kaji1.do90.Enabled = True
                            kaji1.do100.Enabled = True

                        Case 7
                            ' At the top level the price and next-step labels hold dashes, which
                            ' Val reads as 0 in later checks.
                            Ycost.Text = "------"
                            ygijihi.Text = 5000
                            ymijihi.Text = "------"
                            genzaiY.Text = "究極エーテル溶鉱炉"
                            miraiY.Text = "------"
                            ' Level 7 enables manual and shows Maskdo and maskdo2 instead of
                            ' adding level-numbered controls.
                            kaji1.manual.Enabled = True
                            kaji1.Maskdo.Visible = True
                            kaji1.maskdo2.Visible = True

                    End Select
                ElseIf Val(Ssikin.Text) < Val(Ycost.Text) Then


                    ' Reached when funds fall short of the price. At level 7 Ycost reads as 0, so
                    ' this message appears there only for negative funds, and otherwise the limit
                    ' message below is shown.
                    MsgBox("資金が足りないため拡張できません。", , "資金不足")
                    '拡張容量による処理分岐
                ElseIf YokouLV = 7 Then
                    MsgBox("これ以上拡張できません。", , "拡張限界")
                End If

            Case "武器倉庫拡張"
                ' Every store step costs a flat 5000, and the weapon store tops out at level 16.
                If CDbl(Ssikin.Text) >= 5000 AndAlso BukiY < 16 Then
                    Ssikin.Text = Val(Ssikin.Text) - 5000
                    main1.sikin.Text = Val(main1.sikin.Text) - 5000
                    ' The slot revealed is the one numbered by the level before the increment; for
                    ' example, going from 5 to 6 shows buki5. Levels 1 and 2 match no case, so
                    ' those steps charge and raise the level without revealing a slot.
                    Select Case BukiY
                        Case 3
                            bukiko1.buki3.Visible = True
                        Case 4
                            bukiko1.buki4.Visible = True
                        Case 5
                            bukiko1.buki5.Visible = True
                        Case 6
                            bukiko1.buki6.Visible = True
                        Case 7
                            bukiko1.buki7.Visible = True
                        Case 8
                            bukiko1.buki8.Visible = True
                        Case 9
                            bukiko1.buki9.Visible = True
                        Case 10
                            bukiko1.buki10.Visible = True
                        Case 11
                            bukiko1.buki11.Visible = True
                        Case 12
                            bukiko1.buki12.Visible = True
                        Case 13
                            bukiko1.buki13.Visible = True
                        Case 14
                            bukiko1.buki14.Visible = True
                        Case 15
                            bukiko1.buki15.Visible = True

                    End Select

                    BukiY = BukiY + 1

                    ' Upkeep is 10 per level. From level 16 no further step exists, so the
                    ' next-level labels show dashes. For example, going from 15 to 16 shows
                    ' buki15, sets current upkeep to 160 and blanks the next.
                    If BukiY < 16 Then
                        wgijihi.Text = BukiY * 10
                        wmijihi.Text = BukiY * 10 + 10
                        genzaiw.Text = BukiY
                        miraiw.Text = BukiY + 1
                    Else
                        wgijihi.Text = BukiY * 10
                        wmijihi.Text = "------"
                        genzaiw.Text = BukiY
                        miraiw.Text = "---"
                    End If
                ElseIf Val(Ssikin.Text) < 5000 Then


                    ' When funds are under 5000 and the store is also full, this funds message
                    ' wins because it is tested first.
                    MsgBox("資金が足りないため拡張できません。", , "資金不足")

                ElseIf BukiY = 16 Then
                    MsgBox("これ以上拡張できません。", , "容量限界")
                End If
            Case "鉱石倉庫拡張"
                ' Same flow as the weapon store with the same 5000 price and cap of 16, but slots
                ' start at kou2, so only the step from level 1 reveals nothing.
                If CDbl(Ssikin.Text) >= 5000 AndAlso KouY < 16 Then
                    Ssikin.Text = Val(Ssikin.Text) - 5000
                    main1.sikin.Text = Val(main1.sikin.Text) - 5000
                    Select Case KouY
                        Case 2
                            kouko1.kou2.Visible = True
                        Case 3
                            kouko1.kou3.Visible = True
                        Case 4
                            kouko1.kou4.Visible = True
                        Case 5
                            kouko1.kou5.Visible = True
                        Case 6
                            kouko1.kou6.Visible = True
                        Case 7
                            kouko1.kou7.Visible = True
                        Case 8
                            kouko1.kou8.Visible = True
                        Case 9
                            kouko1.kou9.Visible = True
                        Case 10
                            kouko1.kou10.Visible = True
                        Case 11
                            kouko1.kou11.Visible = True
                        Case 12
                            kouko1.kou12.Visible = True
                        Case 13
                            kouko1.kou13.Visible = True
                        Case 14
                            kouko1.kou14.Visible = True
                        Case 15
                            kouko1.kou15.Visible = True

                    End Select

                    KouY = KouY + 1
                    ' Going from 1 to 2 gives upkeep 20 now and 30 after the next step.
                    If KouY < 16 Then
                        kgijihi.Text = KouY * 10
                        kmijihi.Text = KouY * 10 + 10
                        genzaik.Text = KouY
                        miraik.Text = KouY + 1
                    Else
                        kgijihi.Text = KouY * 10
                        kmijihi.Text = "------"
                        genzaik.Text = KouY
                        miraik.Text = "---"

                    End If
                ElseIf Val(Ssikin.Text) < 5000 Then


                    MsgBox("資金が足りないため拡張できません。", , "資金不足")

                ElseIf KouY = 16 Then
                    MsgBox("これ以上拡張できません。", , "容量限界")
                End If
            Case "素材倉庫拡張"
                ' The material store caps at level 5 instead of 16; otherwise its price, slot
                ' reveal and upkeep rules match the other stores.
                If CDbl(Ssikin.Text) >= 5000 AndAlso SozaiY < 5 Then
                    Ssikin.Text = Val(Ssikin.Text) - 5000
                    main1.sikin.Text = Val(main1.sikin.Text) - 5000
                    Select Case SozaiY
                        Case 2
                            sozaiko1.so2.Visible = True
                        Case 3
                            sozaiko1.so3.Visible = True
                        Case 4
                            sozaiko1.so4.Visible = True
                        Case 5
                            sozaiko1.so5.Visible = True
                    End Select

                    SozaiY = SozaiY + 1
                    ' This cap of 5 has to stay in step with the guard above, the limit-message
                    ' test and the same check in both MouseMove handlers.
                    If SozaiY < 5 Then
                        sgijihi.Text = SozaiY * 10
                        smijihi.Text = SozaiY * 10 + 10
                        genzais.Text = SozaiY
                        mirais.Text = SozaiY + 1
                    Else
                        sgijihi.Text = SozaiY * 10
                        smijihi.Text = "------"
                        genzais.Text = SozaiY
                        mirais.Text = "---"

                    End If
                ElseIf Val(Ssikin.Text) < 5000 Then


                    MsgBox("資金が足りないため拡張できません。", , "資金不足")

                ElseIf SozaiY = 5 Then
                    MsgBox("これ以上拡張できません。", , "容量限界")
                End If
            Case "店の売棚拡張"

                ' Shop shelves follow the ore store's pattern, revealing misedana.MbukiN for the
                ' pre-increment level N.
                If CDbl(Ssikin.Text) >= 5000 AndAlso UriY < 16 Then
                    Ssikin.Text = Val(Ssikin.Text) - 5000
                    main1.sikin.Text = Val(main1.sikin.Text) - 5000
                    Select Case UriY
                        Case 2
                            misedana.Mbuki2.Visible = True
                        Case 3
                            misedana.Mbuki3.Visible = True
                        Case 4
                            misedana.Mbuki4.Visible = True
                        Case 5
                            misedana.Mbuki5.Visible = True
                        Case 6
                            misedana.Mbuki6.Visible = True
                        Case 7
                            misedana.Mbuki7.Visible = True
                        Case 8
                            misedana.Mbuki8.Visible = True
                        Case 9
                            misedana.Mbuki9.Visible = True
                        Case 10
                            misedana.Mbuki10.Visible = True
                        Case 11
                            misedana.Mbuki11.Visible = True
                        Case 12
                            misedana.Mbuki12.Visible = True
                        Case 13
                            misedana.Mbuki13.Visible = True
                        Case 14
                            misedana.Mbuki14.Visible = True
                        Case 15
                            misedana.Mbuki15.Visible = True

                    End Select

                    ' UriY also feeds the upkeep total that 戻る writes into main1, adding 10 per
                    ' level.
                    UriY = UriY + 1

                    If UriY < 16 Then
                        mgijihi.Text = UriY * 10
                        mmijihi.Text = UriY * 10 + 10
                        genzaim.Text = UriY
                        miraim.Text = UriY + 1
                    Else
                        mgijihi.Text = UriY * 10
                        mmijihi.Text = "------"
                        genzaim.Text = UriY
                        miraim.Text = "---"
                    End If
                ElseIf Val(Ssikin.Text) < 5000 Then


                    MsgBox("資金が足りないため拡張できません。", , "資金不足")

                ElseIf UriY = 16 Then
                    MsgBox("これ以上拡張できません。", , "容量限界")
                End If

        End Select
    End Sub


    Private Sub youkaku_MouseLeave(sender As Object, e As System.EventArgs) _
       Handles youkaku.MouseLeave, bukikaku.MouseLeave, koukaku.MouseLeave, tanakaku.MouseLeave, sokaku.MouseLeave, cancel.MouseLeave
        ' Resets the label last stored in Btn by MouseMove or Click, which for a pointer leaving a
        ' label is the one it was just over.
        Btn.BackColor = Color.Black
    End Sub
    ''' <summary>
    ''' Highlights the hovered label and shows its help text, then rebuilds every figure on the
    ''' panel from the shared levels and main1's funds. Its furnace table matches the Click handler
    ''' but leaves kaji1 alone, so it only corrects the display.
    ''' </summary>
    Private Sub youkaku_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles youkaku.MouseMove, bukikaku.MouseMove, koukaku.MouseMove, tanakaku.MouseMove, sokaku.MouseMove, cancel.MouseMove
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Gray

        Select Case Btn.Text
            Case "戻る"
                help.Text = "メインメニューに戻ります。"
            Case "溶鉱炉拡張実行"
                help.Text = "溶鉱炉拡張を実行します。"
            Case "武器倉庫拡張"
                help.Text = "武器倉庫拡張を実行します。"
            Case "鉱石倉庫拡張"
                help.Text = "鉱石倉庫拡張を実行します。"
            Case "素材倉庫拡張"
                help.Text = "素材倉庫拡張を実行します。"
            Case "店の売棚拡張"
                help.Text = "店の売棚拡張を実行します。"
        End Select
        ' Ssikin is refreshed from main1.sikin on every move, so spending done on other forms
        ' shows up here before the next purchase check.
        Ssikin.Text = main1.sikin.Text
        ' Prices for the steps from levels 1 through 6 are 10000, 20000, 30000, 40000, 50000 and
        ' 100000. A YokouLV outside 1 to 7 matches no case and leaves the labels unchanged.
        Select Case YokouLV

            Case 1
                Ycost.Text = 10000
                ygijihi.Text = 100
                ymijihi.Text = 200
                genzaiY.Text = "小規模溶鉱炉"
                miraiY.Text = "中規模溶鉱炉"
            Case 2
                Ycost.Text = 20000
                ygijihi.Text = 200
                ymijihi.Text = 300
                genzaiY.Text = "中規模溶鉱炉"
                miraiY.Text = "大規模溶鉱炉"
            Case 3
                Ycost.Text = 30000
                ygijihi.Text = 300
                ymijihi.Text = 500
                genzaiY.Text = "大規模溶鉱炉"
                miraiY.Text = "エーテル溶鉱炉"
            Case 4
                Ycost.Text = 40000
                ygijihi.Text = 500
                ymijihi.Text = 1000
                genzaiY.Text = "エーテル溶鉱炉"
                miraiY.Text = "中規模エーテル溶鉱炉"
            Case 5
                Ycost.Text = 50000
                ygijihi.Text = 1000
                ymijihi.Text = 3000
                genzaiY.Text = "中規模エーテル溶鉱炉"
                miraiY.Text = "大規模エーテル溶鉱炉"
            Case 6
                Ycost.Text = 100000
                ygijihi.Text = 3000
                ymijihi.Text = 5000
                genzaiY.Text = "大規模エーテル溶鉱炉"
                miraiY.Text = "究極エーテル溶鉱炉"
            Case 7
                Ycost.Text = "------"
                ygijihi.Text = 5000
                ymijihi.Text = "------"
                genzaiY.Text = "究極エーテル溶鉱炉"
                miraiY.Text = "------"
        End Select
        '武器倉庫
        If BukiY < 16 Then
            ' Same formula as after a purchase: level 3 shows upkeep 30 now and 40 after the next
            ' step.
            wgijihi.Text = BukiY * 10
            wmijihi.Text = BukiY * 10 + 10
            genzaiw.Text = BukiY
            miraiw.Text = BukiY + 1
        Else
            wgijihi.Text = BukiY * 10
            wmijihi.Text = "------"
            genzaiw.Text = BukiY
            miraiw.Text = "---"
        End If

        '鉱石倉庫
        If KouY < 16 Then
            kgijihi.Text = KouY * 10
            kmijihi.Text = KouY * 10 + 10
            genzaik.Text = KouY
            miraik.Text = KouY + 1
        Else
            kgijihi.Text = KouY * 10
            kmijihi.Text = "------"
            genzaik.Text = KouY
            miraik.Text = "---"

        End If

        '素材倉庫
        If SozaiY < 5 Then
            ' The material store's cap of 5 applies here as well.
            sgijihi.Text = SozaiY * 10
            smijihi.Text = SozaiY * 10 + 10
            genzais.Text = SozaiY
            mirais.Text = SozaiY + 1
        Else
            sgijihi.Text = SozaiY * 10
            smijihi.Text = "------"
            genzais.Text = SozaiY
            mirais.Text = "---"

        End If

        '店の売棚
        If UriY < 16 Then
            ' At level 16 the current upkeep is 160 and the next-step labels fall to dashes in the
            ' Else branch.
            mgijihi.Text = UriY * 10
            mmijihi.Text = UriY * 10 + 10
            genzaim.Text = UriY
            miraim.Text = UriY + 1
        Else
            mgijihi.Text = UriY * 10
            mmijihi.Text = "------"
            genzaim.Text = UriY
            miraim.Text = "---"

        End If

    End Sub
    'ヘルプ
    Private Sub kakutyo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Fires when the pointer is over the form itself rather than a child label. It repeats the
        ' same refresh so the panel is current wherever the pointer moves.
        help.Text = "各施設を拡張します。施設の拡張にはそれぞれ拡張費が必要です。また、週ごとの維持費も増えるので注意してください。"

        Ssikin.Text = main1.sikin.Text
        ' This furnace table is the third copy, alongside the label MouseMove handler and the
        ' purchase branch, so any price or upkeep change has to be made in all three.
        Select Case YokouLV

            Case 1
                Ycost.Text = 10000
                ygijihi.Text = 100
                ymijihi.Text = 200
                genzaiY.Text = "小規模溶鉱炉"
                miraiY.Text = "中規模溶鉱炉"
            Case 2
                Ycost.Text = 20000
                ygijihi.Text = 200
                ymijihi.Text = 300
                genzaiY.Text = "中規模溶鉱炉"
                miraiY.Text = "大規模溶鉱炉"
            Case 3
                Ycost.Text = 30000
                ygijihi.Text = 300
                ymijihi.Text = 500
                genzaiY.Text = "大規模溶鉱炉"
                miraiY.Text = "エーテル溶鉱炉"
            Case 4
                Ycost.Text = 40000
                ygijihi.Text = 500
                ymijihi.Text = 1000
                genzaiY.Text = "エーテル溶鉱炉"
                miraiY.Text = "中規模エーテル溶鉱炉"
            Case 5
                Ycost.Text = 50000
                ygijihi.Text = 1000
                ymijihi.Text = 3000
                genzaiY.Text = "中規模エーテル溶鉱炉"
                miraiY.Text = "大規模エーテル溶鉱炉"
            Case 6
                Ycost.Text = 100000
                ygijihi.Text = 3000
                ymijihi.Text = 5000
                genzaiY.Text = "大規模エーテル溶鉱炉"
                miraiY.Text = "究極エーテル溶鉱炉"
            Case 7
                Ycost.Text = "------"
                ygijihi.Text = 5000
                ymijihi.Text = "------"
                genzaiY.Text = "究極エーテル溶鉱炉"
                miraiY.Text = "------"
        End Select
        '武器倉庫
        If BukiY < 16 Then
            wgijihi.Text = BukiY * 10
            wmijihi.Text = BukiY * 10 + 10
            genzaiw.Text = BukiY
            miraiw.Text = BukiY + 1
        Else
            wgijihi.Text = BukiY * 10
            wmijihi.Text = "------"
            genzaiw.Text = BukiY
            miraiw.Text = "---"
        End If

        '鉱石倉庫
        If KouY < 16 Then
            kgijihi.Text = KouY * 10
            kmijihi.Text = KouY * 10 + 10
            genzaik.Text = KouY
            miraik.Text = KouY + 1
        Else
            kgijihi.Text = KouY * 10
            kmijihi.Text = "------"
            genzaik.Text = KouY
            miraik.Text = "---"

        End If

        '素材倉庫
        If SozaiY < 5 Then
            sgijihi.Text = SozaiY * 10
            smijihi.Text = SozaiY * 10 + 10
            genzais.Text = SozaiY
            mirais.Text = SozaiY + 1
        Else
            sgijihi.Text = SozaiY * 10
            smijihi.Text = "------"
            genzais.Text = SozaiY
            mirais.Text = "---"

        End If

        '店の売棚
        If UriY < 16 Then
            mgijihi.Text = UriY * 10
            mmijihi.Text = UriY * 10 + 10
            genzaim.Text = UriY
            miraim.Text = UriY + 1
        Else
            mgijihi.Text = UriY * 10
            mmijihi.Text = "------"
            genzaim.Text = UriY
            miraim.Text = "---"

        End If
    End Sub
End Class
