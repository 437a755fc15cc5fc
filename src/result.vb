''' <summary>
''' Builds and settles a weekly income report for main1. On the first mouse move over the form, or
''' at ok_Click if none came, it copies main1's date, upkeep, funds and fame, turns Action into a
''' fame change, and rolls a sale for each filled shop slot, clearing sold slots from misedana, Mise
''' and Nedan. The money and fame changes are kept in PMsa and PMtisa. ok_Click adds them to main1,
''' moves the calendar on and returns to main1. F is set after the report is built and cleared after
''' it is applied, so each showing builds one report.
''' </summary>
Public Class result
    Dim F As Boolean = False
    Dim PMsa As Integer
    Dim PMtisa As Integer
    ''' <summary>
    ''' Applies the figures saved when the report was built, building it first if no mouse move
    ''' has yet. Fame change is added before clamping, so fame never drops below 0.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        If F = False Then result_MouseMove(Me, Nothing)
        main1.sikin.Text = Val(main1.sikin.Text) + PMsa
        main1.timeido.Text = Val(main1.timeido.Text) + PMtisa
        If Val(main1.timeido.Text) < 0 Then
            main1.timeido.Text = 0
        End If
        ' The calendar runs 4 weeks to a month and 12 months to a year: week 4 of month 12 becomes
        ' week 1 of month 1 of the next year.
        main1.syu.Text = Val(main1.syu.Text) + 1
        If main1.syu.Text = 5 Then
            main1.syu.Text = 1
            main1.tuki.Text = Val(main1.tuki.Text) + 1
            If main1.tuki.Text = 13 Then
                main1.tuki.Text = 1
                main1.nen.Text = Val(main1.nen.Text) + 1
            End If
        End If
        ' Clearing F makes the next showing of this form build a new report instead of reusing
        ' this week's figures.
        F = False
        main1.Show()
        ' main1 takes this form's position, so the window seems to stay in place.
        main1.Location = Me.Location
        Me.Hide()
    End Sub
    Private Sub ok_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ok.MouseLeave
        ok.BackColor = Color.Black
    End Sub
    Private Sub ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ok.MouseMove
        ok.BackColor = Color.Gray
        help.Text = "収支の確認が済んだらここをクリックしてメインメニューに戻ります。"
    End Sub
    ''' <summary>
    ''' The report is built on the first mouse move over the form, or by ok_Click when none came,
    ''' not on load. F stops later moves from rerolling sales and clearing shelves again.
    ''' </summary>
    Private Sub result_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        help.Text = "週末の収支確認です。確認が終わったら右下の「確認終了」をクリックしてください。"
        If F = False Then
            Rnen.Text = main1.nen.Text
            Rtuki.Text = main1.tuki.Text
            Rsyu.Text = main1.syu.Text
            iji.Text = main1.ijihi.Text
            ' These show values from before this week; main1's funds and fame change only in ok_Click.
            Rsikin.Text = main1.sikin.Text
            Rtimeido.Text = main1.timeido.Text
            hanbai.Text = 0
            ' Action sets this week's fame change. 8 or below costs 1, 17 costs 10 and 18 gives 1.
            ' Any other value gives itself, so Action 12 gives 12.
            Select Case Action
                Case Is <= 8
                    PMtisa = -1
                    tisa.Text = -1
                    ' Action 8 still costs 1 fame. It also shows main1's clear counter and its
                    ' label, and adds 1 to the counter.
                    If Action = 8 Then
                        main1.clear.Visible = True
                        main1.Label17.Visible = True
                        main1.clear.Text = Val(main1.clear.Text) + 1
                    End If
                Case 17
                    PMtisa = -10
                    tisa.Text = -10
                Case 18
                    PMtisa = 1
                    tisa.Text = "＋" & Str(1)
                Case Else
                    PMtisa = Action
                    tisa.Text = "＋" & Str(Action)
                    ' Actions 16 and 15 also show a control on another form and set a flag. They
                    ' still get the Else fame gain of 16 or 15.
                    If Action = 16 Then
                        saikutu1.kobit.Visible = True
                        kobitF = True
                    ElseIf Action = 15 Then
                        togijyo.god.Visible = True
                        godF = True
                    End If
            End Select
            Dim ransu As Byte = 0
            Dim i As Byte
            ' Randomize seeds from the system timer, so each report rolls different sales.
            Randomize()
            For i = 0 To UriY - 1
                ' ransu is 1 to 100. A filled slot sells when fame exceeds it, so fame 30 sells
                ' on 1 to 29, about 29%.
                ransu = Int(Rnd(10) * 100) + 1
                ' Action 18 lowers the roll by 10 when it is above 10, which makes a sale more
                ' likely. With fame 30, a roll of 35 becomes 25 and sells.
                If Action = 18 Then
                    If ransu - 10 > 0 Then
                        ransu -= 10
                    End If
                End If
                ' An empty slot is never rolled against, though a random number was still drawn
                ' for it.
                If Mise(i) <> "" Then
                    ' The roll is checked against Rtimeido, the fame from before this week. This
                    ' week's fame change therefore affects only later weeks.
                    If Val(Rtimeido.Text) > ransu Then
                        ' Slot i matches misedana's Mbuki and Mkati fields with the same number,
                        ' for slots 0 to 15.
                        Select Case i
                            Case 0
                                misedana.Mbuki0.Text = ""
                                misedana.Mkati0.Text = ""
                            Case 1
                                misedana.Mbuki1.Text = ""
                                misedana.Mkati1.Text = ""
                            Case 2
                                misedana.Mbuki2.Text = ""
                                misedana.Mkati2.Text = ""
                            Case 3
                                misedana.Mbuki3.Text = ""
                                misedana.Mkati3.Text = ""
                            Case 4
                                misedana.Mbuki4.Text = ""
                                misedana.Mkati4.Text = ""
                            Case 5
                                misedana.Mbuki5.Text = ""
                                misedana.Mkati5.Text = ""
                            Case 6
                                misedana.Mbuki6.Text = ""
                                misedana.Mkati6.Text = ""
                            Case 7
                                misedana.Mbuki7.Text = ""
                                misedana.Mkati7.Text = ""
                            Case 8
                                misedana.Mbuki8.Text = ""
                                misedana.Mkati8.Text = ""
                            Case 9
                                misedana.Mbuki9.Text = ""
                                misedana.Mkati9.Text = ""
                            Case 10
                                misedana.Mbuki10.Text = ""
                                misedana.Mkati10.Text = ""
                            Case 11
                                misedana.Mbuki11.Text = ""
                                misedana.Mkati11.Text = ""
                            Case 12
                                misedana.Mbuki12.Text = ""
                                misedana.Mkati12.Text = ""
                            Case 13
                                misedana.Mbuki13.Text = ""
                                misedana.Mkati13.Text = ""
                            Case 14
                                misedana.Mbuki14.Text = ""
                                misedana.Mkati14.Text = ""
                            Case 15
                                misedana.Mbuki15.Text = ""
                                misedana.Mkati15.Text = ""
                        End Select
                        ' The slot's price is added to the sales total before the slot and its
                        ' price are cleared. Once cleared, the slot cannot be sold or counted
                        ' again.
                        hanbai.Text = Val(hanbai.Text) + Nedan(i)
                        Mise(i) = ""
                        Nedan(i) = 0
                    End If
                End If
            Next
            ' Balance is prize plus sales minus upkeep, treatment and living costs. For example,
            ' 100 + 50 − 30 − 0 − 20 gives 100.
            sa.Text = Val(syokin.Text) + Val(hanbai.Text) - Val(iji.Text) - Val(tiryo.Text) - Val(seikatu.Text)
            ' PMsa is read here, while sa still holds only the number and before any sign is put
            ' in front of it.
            PMsa = Val(sa.Text)
            If Val(sa.Text) > 0 Then
                ' Only positive balances get a "＋". Negative ones already show their minus sign,
                ' and zero stays 0.
                sa.Text = "＋" & sa.Text
            End If
            ' Setting F here stops later mouse moves from rolling sales again and emptying more
            ' shelves.
            F = True
        End If
    End Sub
End Class
