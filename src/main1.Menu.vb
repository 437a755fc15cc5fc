Imports System.IO

Imports System.Text

Partial Public Class main1

    ''' <summary>
    ''' Ten menu buttons share this handler, and the branch is chosen by the clicked button's
    ''' caption, not by its name. A caption changed in the designer must be changed in the matching
    ''' Case string too. A caption that matches no Case makes the click do nothing.
    ''' </summary>
    Private Sub saikutu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soko.Click, orosik.Click, uridana.Click, sisetu.Click, kajiba.Click, tougijyo.Click, saikutu.Click, neru.Click, save.Click, rodo.Click
        ' The same ten controls are listed in this Click handler and in the two hover handlers in
        ' the other part of main1, so all three write or read the one Btn field. After a MouseMove
        ' over a control, Btn already refers to it; assigning sender again here makes the Select
        ' below depend only on the control that raised Click, not on whichever label the pointer
        ' crossed last.
        Btn = sender
        ' Each Case compares the caption exactly, so full-width and half-width characters and any
        ' spacing must match the button text.
        Select Case Btn.Text
            ' The ten Case strings in this Select are the same ten captions tested by the hover
            ' handler's help-text Select, so a caption renamed in the designer must be renamed in
            ' both places. Otherwise this click does nothing or the hover shows no help. Within
            ' this handler, only this branch opens saikutu1. The kobit control on that screen gets
            ' its visibility from kobitF in the load branch further down, not here.
            Case "鉱石採掘"
                ' Location is set after Show. For a form whose StartPosition is not Manual, a
                ' Location set before the first Show is replaced by the start-position placement.
                ' The target screen opens where the menu stood, and the menu is hidden rather than
                ' closed so it keeps its state.
                saikutu1.Show()
                ' Copying Location puts the two windows at the same spot. For example, a menu
                ' whose top-left corner is at (120, 80) places saikutu1's corner at (120, 80) as
                ' well. Only the position is copied, not the size, so a larger target screen
                ' extends further right and down than the menu did.
                saikutu1.Location = Me.Location
                ' Hide only makes the menu invisible. BukiY, Mise, Nedan and every label on main1
                ' keep their values, and the save branch later reads those labels back. While the
                ' menu is hidden its MouseMove handlers get no events, so the stat and upkeep
                ' labels are not refreshed until it is visible again.
                Me.Hide()

            ' The arena branch follows the same show, place and hide order. togijyo.god is shown
            ' or hidden only by the load branch from godF, so opening the arena here shows the god
            ' control in whatever state it was last given.
            Case "闘技場"
                togijyo.Show()
                ' Location is read from the menu at the moment of the click. If the player dragged
                ' the menu window elsewhere, togijyo opens at the new spot.
                togijyo.Location = Me.Location
                Me.Hide()

            ' kaji1's do20 to do100, sub2, s2ko, manual, Maskdo and maskdo2 controls are enabled
            ' or shown by main_MouseMove from YokouLV, not by this branch. The forge therefore
            ' opens in the state set by the last pointer movement over the menu background. A
            ' YokouLV changed since then, for example by a load, appears there only after that
            ' handler has run again.
            Case "鍛冶場"
                kaji1.Show()
                kaji1.Location = Me.Location
                Me.Hide()


            ' Only the three count labels on soko1 are refreshed here. Which slots are visible on
            ' bukiko1, kouko1 and sozaiko1 is set from BukiY, KouY and SozaiY only in the load
            ' branch of this handler, so opening storage does not show or hide any slot.
            Case "倉庫"
                ' Str puts a leading space before a non-negative number, so a BukiY of 5 shows as
                ' " 5". These three labels are refreshed from BukiY, KouY and SozaiY each time the
                ' storage screen opens.
                soko1.buyou.Text = (Str(BukiY))
                ' The value is converted once, when the screen opens. If KouY is 12, kouyou shows
                ' " 12", and a later change to KouY does not reach this label until storage is
                ' opened again from the menu.
                soko1.kouyou.Text = (Str(KouY))
                soko1.soyou.Text = (Str(SozaiY))
                ' The three labels are written before Show, so the storage screen never appears,
                ' even briefly, with numbers from an earlier visit.
                soko1.Show()
                soko1.Location = Me.Location
                Me.Hide()

            ' The extra wholesaler item depends on the clear counter label, not on a field. For
            ' example, clear "2" gives Val 2, so the item is added. Clear "0" or "" gives 0, so
            ' KList is left as it is. This branch never removes the item, even if clear later
            ' falls back to 0.
            Case "卸問屋"
                ' Val returns 0 for empty or non-numeric text, so clear must hold a number above
                ' zero for the extra item to be offered.
                If Val(Me.clear.Text) > 0 Then
                    ' The Contains check keeps the item from being added again on every later
                    ' visit, because KList keeps its items between visits.
                    If orosi.KList.Items.Contains("極光石") = False Then
                        ' Contains compares list items with Equals, and strings compare by value.
                        ' The text passed to Contains and the text passed to Add must therefore
                        ' match character for character. If only one of them is changed, a second
                        ' copy is added on the next visit.
                        orosi.KList.Items.Add("極光石")
                    End If
                End If
                ' The wholesaler shows a copy of the funds text taken at each opening. Any money
                ' it spends has to be written back to sikin by that screen.
                orosi.Ssikin.Text = Me.sikin.Text
                ' Ssikin is filled from the menu's sikin label before Show, so the wholesaler's
                ' first paint shows the current funds. The wholesaler gets only the text, not a
                ' live link to the label.
                orosi.Show()
                orosi.Location = Me.Location
                Me.Hide()

            ' Every slot below uses one index in four places: Mise(j) and Nedan(j) feed Mbuki j
            ' and Mkati j. This branch sets only Text, never Visible. Which name boxes are visible
            ' is decided from UriY in the load branch, so a hidden slot still receives its text
            ' here.
            Case "店の売棚"
                ' A slot counts as empty when Mise(j) is "" or "0". VB string comparison treats
                ' Nothing as equal to "", so an unset slot is also cleared. An empty slot clears
                ' both the name and the price box, so no stale price is shown without a name.
                If Mise(0) <> "" AndAlso Mise(0) <> "0" Then
                    ' The name is copied unchanged, so only the two exact values "" and "0" count
                    ' as empty. For example, Mise(0) = "0" with Nedan(0) = 500 blanks both boxes,
                    ' and the 500 is not displayed anywhere on the shelf.
                    misedana.Mbuki0.Text = Mise(0)
                    ' Str$ adds a leading space for a non-negative price, so a Nedan of 300 shows
                    ' as " 300".
                    misedana.Mkati0.Text = Str$(Nedan(0))
                Else
                    misedana.Mbuki0.Text = ""
                    misedana.Mkati0.Text = ""
                End If
                ' Slot 1 repeats the slot 0 test with index 1. A value such as "00" or " 0" is not
                ' one of the two empty markers, so it would be shown as a name, with its price
                ' next to it.
                If Mise(1) <> "" AndAlso Mise(1) <> "0" Then
                    misedana.Mbuki1.Text = Mise(1)
                    misedana.Mkati1.Text = Str$(Nedan(1))
                Else
                    misedana.Mbuki1.Text = ""
                    misedana.Mkati1.Text = ""
                End If
                ' A zero price alone does not make a slot empty. If Mise(2) holds a name and
                ' Nedan(2) is 0, Mbuki2 shows the name and Mkati2 shows " 0".
                If Mise(2) <> "" AndAlso Mise(2) <> "0" Then
                    misedana.Mbuki2.Text = Mise(2)
                    misedana.Mkati2.Text = Str$(Nedan(2))
                Else
                    misedana.Mbuki2.Text = ""
                    misedana.Mkati2.Text = ""
                End If
                ' Slots are independent of one another. An empty slot between two filled ones
                ' stays blank, and nothing here moves later items forward to close the gap.
                If Mise(3) <> "" AndAlso Mise(3) <> "0" Then
                    misedana.Mbuki3.Text = Mise(3)
                    misedana.Mkati3.Text = Str$(Nedan(3))
                Else
                    misedana.Mbuki3.Text = ""
                    misedana.Mkati3.Text = ""
                End If
                ' A negative price is shown with a minus sign in place of the leading space:
                ' Str$(-50) gives "-50", while Str$(50) gives " 50".
                If Mise(4) <> "" AndAlso Mise(4) <> "0" Then
                    misedana.Mbuki4.Text = Mise(4)
                    misedana.Mkati4.Text = Str$(Nedan(4))
                Else
                    misedana.Mbuki4.Text = ""
                    misedana.Mkati4.Text = ""
                End If
                ' Slot 5 follows the same rule. Nedan(5) is read only when Mise(5) is a real name,
                ' so the price of an empty slot is never converted or shown.
                If Mise(5) <> "" AndAlso Mise(5) <> "0" Then
                    misedana.Mbuki5.Text = Mise(5)
                    misedana.Mkati5.Text = Str$(Nedan(5))
                Else
                    misedana.Mbuki5.Text = ""
                    misedana.Mkati5.Text = ""
                End If
                ' Mise and Nedan must each have at least sixteen elements for this branch. A
                ' shorter array would throw IndexOutOfRangeException at the first missing index,
                ' after the earlier slots had already been updated and before misedana is shown.
                If Mise(6) <> "" AndAlso Mise(6) <> "0" Then
                    misedana.Mbuki6.Text = Mise(6)
                    misedana.Mkati6.Text = Str$(Nedan(6))
                Else
                    misedana.Mbuki6.Text = ""
                    misedana.Mkati6.Text = ""
                End If
                If Mise(7) <> "" AndAlso Mise(7) <> "0" Then
                    misedana.Mbuki7.Text = Mise(7)
                    misedana.Mkati7.Text = Str$(Nedan(7))
                Else
                    misedana.Mbuki7.Text = ""
                    misedana.Mkati7.Text = ""
                End If
                ' From slot 8 on, the pattern is unchanged: the digit in the control name is the
                ' array index. So Mbuki8 and Mkati8 show Mise(8) and Nedan(8).
                If Mise(8) <> "" AndAlso Mise(8) <> "0" Then
                    misedana.Mbuki8.Text = Mise(8)
                    misedana.Mkati8.Text = Str$(Nedan(8))
                Else
                    misedana.Mbuki8.Text = ""
                    misedana.Mkati8.Text = ""
                End If
                If Mise(9) <> "" AndAlso Mise(9) <> "0" Then
                    misedana.Mbuki9.Text = Mise(9)
                    misedana.Mkati9.Text = Str$(Nedan(9))
                Else
                    misedana.Mbuki9.Text = ""
                    misedana.Mkati9.Text = ""
                End If
                ' The controls are reached as members of the misedana form, so a control renamed
                ' in the designer stops this line from compiling. It cannot fail silently at run
                ' time.
                If Mise(10) <> "" AndAlso Mise(10) <> "0" Then
                    misedana.Mbuki10.Text = Mise(10)
                    misedana.Mkati10.Text = Str$(Nedan(10))
                Else
                    misedana.Mbuki10.Text = ""
                    misedana.Mkati10.Text = ""
                End If
                If Mise(11) <> "" AndAlso Mise(11) <> "0" Then
                    misedana.Mbuki11.Text = Mise(11)
                    misedana.Mkati11.Text = Str$(Nedan(11))
                Else
                    misedana.Mbuki11.Text = ""
                    misedana.Mkati11.Text = ""
                End If
                ' Slot 12 clears both boxes together, as every slot does. An earlier price left in
                ' Mkati12 therefore cannot remain next to a blank name after the item has been
                ' removed from Mise.
                If Mise(12) <> "" AndAlso Mise(12) <> "0" Then
                    misedana.Mbuki12.Text = Mise(12)
                    misedana.Mkati12.Text = Str$(Nedan(12))
                Else
                    misedana.Mbuki12.Text = ""
                    misedana.Mkati12.Text = ""
                End If
                If Mise(13) <> "" AndAlso Mise(13) <> "0" Then
                    misedana.Mbuki13.Text = Mise(13)
                    misedana.Mkati13.Text = Str$(Nedan(13))
                Else
                    misedana.Mbuki13.Text = ""
                    misedana.Mkati13.Text = ""
                End If
                If Mise(14) <> "" AndAlso Mise(14) <> "0" Then
                    misedana.Mbuki14.Text = Mise(14)
                    misedana.Mkati14.Text = Str$(Nedan(14))
                Else
                    misedana.Mbuki14.Text = ""
                    misedana.Mkati14.Text = ""
                End If
                ' Index 15 is the last slot, matching the 0 To 15 loops in the save and load
                ' branches. A seventeenth slot would need a control pair here, a line in each
                ' Mbuki and Mkati group of both branches, and a longer save file.
                If Mise(15) <> "" AndAlso Mise(15) <> "0" Then
                    misedana.Mbuki15.Text = Mise(15)
                    misedana.Mkati15.Text = Str$(Nedan(15))
                Else
                    misedana.Mbuki15.Text = ""
                    misedana.Mkati15.Text = ""
                End If
                ' All sixteen slots are rebuilt from Mise and Nedan before the shelf is shown.
                ' Whatever the Mbuki and Mkati controls held before, including text restored by a
                ' load, is replaced here.
                misedana.Show()
                misedana.Location = Me.Location
                Me.Hide()

            ' Unlike the storage and wholesaler branches, this branch copies no value onto kakutyo
            ' before opening it. The expansion screen works only from whatever it already holds or
            ' reads for itself.
            Case "施設拡張"
                kakutyo.Show()
                kakutyo.Location = Me.Location
                Me.Hide()

            ' The shop-keeping branch is the only navigation branch that sets the shared Action
            ' field and resets the target screen's fields before showing it.
            Case "店番する"
                ' Action is set before result is shown, so it is already in place by the time that
                ' screen runs.
                Action = 18
                ' The result fields are reset so figures from an earlier visit do not appear on
                ' the new one.
                result.syokin.Text = 0
                ' syokin and tiryo are given the number 0, which implicit conversion turns into
                ' the text "0", while get1 is set to an empty string. The two number fields
                ' therefore open at "0" and get1 opens blank.
                result.get1.Text = ""
                result.tiryo.Text = 0
                ' Show comes only after Action and all three result fields are set, so result's
                ' first paint already uses the reset values.
                result.Show()
                result.Location = Me.Location
                Me.Hide()

            ' Saving writes only the file. It changes no field or label of the game, shows no
            ' message after writing, and leaves the menu open.
            Case "セーブ"
                ' The save and load branches each build this same path. The two must stay
                ' identical, or a load will not find what a save wrote.
                Dim F1path As String
                ' GetFolderPath with ApplicationData returns the current user's roaming
                ' application-data folder, so each Windows account has its own save file. The rest
                ' of the path is joined with "\" by plain string concatenation.
                F1path = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                ' CreateDirectory does nothing when the folder already exists. Because it runs
                ' before the prompt, the folder is created even when the user cancels.
                Directory.CreateDirectory(F1path & "\shikohuri")
                ' Choosing Cancel writes nothing and leaves any existing dat.txt untouched.
                If MsgBox(F1path & "\shikohuri\dat.txtにデータを保存します。" & "データが既に存在する場合は" & "上書きされますがよろしいですか？（存在しない場合は作製されます）", vbOKCancel, "セーブ") = vbOK Then
                    ' File.OpenWrite does not truncate an existing file. Without this delete, a
                    ' save shorter than the previous one would leave the old file's trailing bytes
                    ' after the new data, and the load would read them as extra lines.
                    If System.IO.File.Exists(F1path & "\shikohuri\dat.txt") Then
                        ' File.Delete does not throw for a missing file, so the Exists test only
                        ' skips a call that would do nothing. The delete runs only after the
                        ' player has chosen OK.
                        System.IO.File.Delete(F1path & "\shikohuri\dat.txt")
                    End If
                    ' OpenWrite creates dat.txt when it does not exist and opens it for writing at
                    ' the start. Since any old file was removed just above, writing begins in an
                    ' empty file.
                    Dim fs As System.IO.FileStream = _
                            System.IO.File.OpenWrite(F1path & "\shikohuri\dat.txt")
                    ' Encoding.Default is the machine's ANSI code page on .NET Framework. The load
                    ' branch reads with the same encoding, which the Japanese text needs in order
                    ' to come back unchanged.
                    Dim sw As New System.IO.StreamWriter(fs, System.Text.Encoding.Default)
                    ' Save file layout: one value per line, 276 lines in total, in a fixed order
                    ' that the load branch reads back by position. A field added, removed or moved
                    ' here must be changed at the same position in the load branch. The player
                    ' name is stored as plain text.
                    sw.WriteLine(namae.Text)
                    ' Numeric values are stored as the decimal text of value Xor &H1C2A. XOR with
                    ' the same mask on load restores the value. For example, a sikin of 1000 is
                    ' written as 8130, and 8130 Xor 7210 gives 1000 back. A value of 0 is written
                    ' as 7210.
                    sw.WriteLine(CLng(sikin.Text) Xor &H1C2AL)
                    ' CLng throws InvalidCastException on empty or non-numeric text, so each of
                    ' these labels must hold an integer when the player saves. If one fails, the
                    ' old file is already deleted and dat.txt is already open.
                    sw.WriteLine(CLng(timeido.Text) Xor &H1C2AL)
                    ' bukisu is written after timeido, in the same masked form. For example, a
                    ' bukisu of 16 is written as 16 Xor 7210 = 7226.
                    sw.WriteLine(CLng(bukisu.Text) Xor &H1C2AL)
                    ' clear is saved from the label text, the same text the wholesaler branch and
                    ' the load branch test with Val. CLng rounds a fractional text, so "2.5" would
                    ' be saved as 2 (halves go to the even number) and restored as "2".
                    sw.WriteLine(CLng(clear.Text) Xor &H1C2AL)
                    ' nen, tuki and syu are written in this order and read back into the same
                    ' labels in the same order. Swapping two of these writes would swap the values
                    ' after a load with no error, because every line still parses as a number.
                    sw.WriteLine(CLng(nen.Text) Xor &H1C2AL)
                    sw.WriteLine(CLng(tuki.Text) Xor &H1C2AL)
                    sw.WriteLine(CLng(syu.Text) Xor &H1C2AL)
                    ' CInt(True) is -1 and CInt(False) is 0, so a flag is written as -7211 or
                    ' 7210. On load the XOR gives -1 or 0 back, and CBool turns these into True or
                    ' False.
                    sw.WriteLine(CInt(godF) Xor &H1C2A)
                    sw.WriteLine(CInt(kobitF) Xor &H1C2A)
                    ' Sixteen weapon records of nine lines each, in the order AttackP, Hyouka,
                    ' Jyuryo, Name, Taikyu, WNO, WType, Mise, Nedan. Name, WType and Mise are
                    ' written without the mask.
                    For j As Byte = 0 To 15
                        sw.WriteLine(Buki(j).AttackP Xor &H1C2AL)
                        ' Hyouka is masked the same way. A Hyouka of 100 is written as 100 Xor
                        ' 7210 = 7246, and the load turns 7246 back into 100.
                        sw.WriteLine(Buki(j).Hyouka Xor &H1C2AL)
                        ' CLng makes Jyuryo integral before the Xor. If Jyuryo holds a fraction,
                        ' it is rounded to the nearest whole number, with halves going to the even
                        ' one: 2.5 is saved as 2 and 3.5 as 4.
                        sw.WriteLine(CLng(Buki(j).Jyuryo) Xor &H1C2AL)
                        ' Each text value must stay on a single line. A line break inside one
                        ' would shift every later field when the file is read back.
                        sw.WriteLine(Buki(j).Name)
                        ' Taikyu is masked with the Integer form of the mask and without CLng, so
                        ' the result has the wider of Taikyu's type and Integer. The decimal text
                        ' is the same as with the Long mask, and the load branch reads it back
                        ' through CLng either way.
                        sw.WriteLine(Buki(j).Taikyu Xor &H1C2A)
                        ' WNO goes through CLng like Jyuryo, so the value saved is WNO rounded to
                        ' a whole number before masking.
                        sw.WriteLine(CLng(Buki(j).WNO) Xor &H1C2AL)
                        ' WType is stored as plain text, like Name, so the one-line rule for text
                        ' values applies to it too.
                        sw.WriteLine(Buki(j).WType)
                        ' The shelf contents are saved twice: here as Mise and Nedan, and again
                        ' below as the misedana control texts. Opening the shelf screen rebuilds
                        ' those controls from Mise and Nedan.
                        sw.WriteLine(Mise(j))
                        ' Nedan(j) is the price the shelf shows next to Mise(j). A Nedan of 300 is
                        ' written as 300 Xor 7210 = 7430, and the load turns 7430 back into 300.
                        sw.WriteLine(Nedan(j) Xor &H1C2AL)
                    Next
                    ' From here on, the contents of the bukiko1, misedana, kouko1 and sozaiko1
                    ' controls are written unmasked, exactly as displayed. Each group runs from
                    ' slot 0 to slot 15, and the load branch reads the groups in this same order.
                    sw.WriteLine(bukiko1.buki0.Text)
                    sw.WriteLine(bukiko1.buki1.Text)
                    sw.WriteLine(bukiko1.buki2.Text)
                    sw.WriteLine(bukiko1.buki3.Text)
                    sw.WriteLine(bukiko1.buki4.Text)
                    sw.WriteLine(bukiko1.buki5.Text)
                    sw.WriteLine(bukiko1.buki6.Text)
                    sw.WriteLine(bukiko1.buki7.Text)
                    sw.WriteLine(bukiko1.buki8.Text)
                    sw.WriteLine(bukiko1.buki9.Text)
                    sw.WriteLine(bukiko1.buki10.Text)
                    sw.WriteLine(bukiko1.buki11.Text)
                    sw.WriteLine(bukiko1.buki12.Text)
                    sw.WriteLine(bukiko1.buki13.Text)
                    sw.WriteLine(bukiko1.buki14.Text)
                    sw.WriteLine(bukiko1.buki15.Text)
                    sw.WriteLine(bukiko1.bukisyu0.Text)
                    sw.WriteLine(bukiko1.bukisyu1.Text)
                    sw.WriteLine(bukiko1.bukisyu2.Text)
                    sw.WriteLine(bukiko1.bukisyu3.Text)
                    sw.WriteLine(bukiko1.bukisyu4.Text)
                    sw.WriteLine(bukiko1.bukisyu5.Text)
                    sw.WriteLine(bukiko1.bukisyu6.Text)
                    sw.WriteLine(bukiko1.bukisyu7.Text)
                    sw.WriteLine(bukiko1.bukisyu8.Text)
                    sw.WriteLine(bukiko1.bukisyu9.Text)
                    sw.WriteLine(bukiko1.bukisyu10.Text)
                    sw.WriteLine(bukiko1.bukisyu11.Text)
                    sw.WriteLine(bukiko1.bukisyu12.Text)
                    sw.WriteLine(bukiko1.bukisyu13.Text)
                    sw.WriteLine(bukiko1.bukisyu14.Text)
                    sw.WriteLine(bukiko1.bukisyu15.Text)
                    sw.WriteLine(misedana.Mbuki0.Text)
                    sw.WriteLine(misedana.Mbuki1.Text)
                    sw.WriteLine(misedana.Mbuki2.Text)
                    sw.WriteLine(misedana.Mbuki3.Text)
                    sw.WriteLine(misedana.Mbuki4.Text)
                    sw.WriteLine(misedana.Mbuki5.Text)
                    sw.WriteLine(misedana.Mbuki6.Text)
                    sw.WriteLine(misedana.Mbuki7.Text)
                    sw.WriteLine(misedana.Mbuki8.Text)
                    sw.WriteLine(misedana.Mbuki9.Text)
                    sw.WriteLine(misedana.Mbuki10.Text)
                    sw.WriteLine(misedana.Mbuki11.Text)
                    sw.WriteLine(misedana.Mbuki12.Text)
                    sw.WriteLine(misedana.Mbuki13.Text)
                    sw.WriteLine(misedana.Mbuki14.Text)
                    sw.WriteLine(misedana.Mbuki15.Text)
                    sw.WriteLine(misedana.Mkati0.Text)
                    sw.WriteLine(misedana.Mkati1.Text)
                    sw.WriteLine(misedana.Mkati2.Text)
                    sw.WriteLine(misedana.Mkati3.Text)
                    sw.WriteLine(misedana.Mkati4.Text)
                    sw.WriteLine(misedana.Mkati5.Text)
                    sw.WriteLine(misedana.Mkati6.Text)
                    sw.WriteLine(misedana.Mkati7.Text)
                    sw.WriteLine(misedana.Mkati8.Text)
                    sw.WriteLine(misedana.Mkati9.Text)
                    sw.WriteLine(misedana.Mkati10.Text)
                    sw.WriteLine(misedana.Mkati11.Text)
                    sw.WriteLine(misedana.Mkati12.Text)
                    sw.WriteLine(misedana.Mkati13.Text)
                    sw.WriteLine(misedana.Mkati14.Text)
                    sw.WriteLine(misedana.Mkati15.Text)
                    sw.WriteLine(kouko1.kou0.Text)
                    sw.WriteLine(kouko1.kou1.Text)
                    sw.WriteLine(kouko1.kou2.Text)
                    sw.WriteLine(kouko1.kou3.Text)
                    sw.WriteLine(kouko1.kou4.Text)
                    sw.WriteLine(kouko1.kou5.Text)
                    sw.WriteLine(kouko1.kou6.Text)
                    sw.WriteLine(kouko1.kou7.Text)
                    sw.WriteLine(kouko1.kou8.Text)
                    sw.WriteLine(kouko1.kou9.Text)
                    sw.WriteLine(kouko1.kou10.Text)
                    sw.WriteLine(kouko1.kou11.Text)
                    sw.WriteLine(kouko1.kou12.Text)
                    sw.WriteLine(kouko1.kou13.Text)
                    sw.WriteLine(kouko1.kou14.Text)
                    sw.WriteLine(kouko1.kou15.Text)
                    sw.WriteLine(sozaiko1.so0.Text)
                    sw.WriteLine(sozaiko1.so1.Text)
                    sw.WriteLine(sozaiko1.so2.Text)
                    sw.WriteLine(sozaiko1.so3.Text)
                    sw.WriteLine(sozaiko1.so4.Text)
                    sw.WriteLine(sozaiko1.so5.Text)
                    sw.WriteLine(sozaiko1.so6.Text)
                    sw.WriteLine(sozaiko1.so7.Text)
                    sw.WriteLine(sozaiko1.so8.Text)
                    sw.WriteLine(sozaiko1.so9.Text)
                    sw.WriteLine(sozaiko1.so10.Text)
                    sw.WriteLine(sozaiko1.so11.Text)
                    sw.WriteLine(sozaiko1.so12.Text)
                    sw.WriteLine(sozaiko1.so13.Text)
                    sw.WriteLine(sozaiko1.so14.Text)
                    sw.WriteLine(sozaiko1.so15.Text)
                    ' The ko group is saved and restored like the others, but the load branch
                    ' never changes its visibility. Only the so controls are shown or hidden from
                    ' SozaiY.
                    sw.WriteLine(sozaiko1.ko0.Text)
                    sw.WriteLine(sozaiko1.ko1.Text)
                    sw.WriteLine(sozaiko1.ko2.Text)
                    sw.WriteLine(sozaiko1.ko3.Text)
                    sw.WriteLine(sozaiko1.ko4.Text)
                    sw.WriteLine(sozaiko1.ko5.Text)
                    sw.WriteLine(sozaiko1.ko6.Text)
                    sw.WriteLine(sozaiko1.ko7.Text)
                    sw.WriteLine(sozaiko1.ko8.Text)
                    sw.WriteLine(sozaiko1.ko9.Text)
                    sw.WriteLine(sozaiko1.ko10.Text)
                    sw.WriteLine(sozaiko1.ko11.Text)
                    sw.WriteLine(sozaiko1.ko12.Text)
                    sw.WriteLine(sozaiko1.ko13.Text)
                    sw.WriteLine(sozaiko1.ko14.Text)
                    sw.WriteLine(sozaiko1.ko15.Text)
                    ' The last ten lines hold the counters, masked. BukiY, UriY, KouY and SozaiY
                    ' also decide which storage and shelf slots are shown after a load.
                    sw.WriteLine(Wmake Xor &H1C2A)
                    ' A BukiY of 7 is written as 7213. The load gives 7 back, and the BukiY Select
                    ' then shows buki0 to buki6.
                    sw.WriteLine(BukiY Xor &H1C2A)
                    ' KouY is used in three places: the kouyou label on the storage screen, which
                    ' ore slots are visible after a load, and the 10-per-unit upkeep added by
                    ' main_MouseMove.
                    sw.WriteLine(KouY Xor &H1C2A)
                    ' SozaiY is used in the same three ways for the soyou label, the so slots and
                    ' the upkeep.
                    sw.WriteLine(SozaiY Xor &H1C2A)
                    ' UriY decides how many shelf name boxes are visible after a load and adds to
                    ' the upkeep, but no storage label shows it.
                    sw.WriteLine(UriY Xor &H1C2A)
                    ' YokouLV selects both the kaji1 option set and the base upkeep in
                    ' main_MouseMove. Only 1 to 7 have an effect there; for example, 4 gives a
                    ' base of 500 before the per-unit costs are added.
                    sw.WriteLine(YokouLV Xor &H1C2A)
                    ' Kin, Gi, Tai and Syun are the four values main_MouseMove shows in kinryoku,
                    ' gijyutu, tairyoku and syunbin. Only the fields are saved here, not those
                    ' labels.
                    sw.WriteLine(Kin Xor &H1C2AL)
                    sw.WriteLine(Gi Xor &H1C2AL)
                    sw.WriteLine(Tai Xor &H1C2AL)
                    sw.WriteLine(Syun Xor &H1C2AL)
                    ' Flush pushes the writer's buffered text into fs before the streams are
                    ' closed. Closing sw also closes fs.
                    sw.Flush()
                    sw.Close()
                    ' sw.Close has already closed fs, and a stream may be closed more than once
                    ' without error, so this call has no further effect.
                    fs.Close()
                End If
            ' Loading replaces state in a fixed sequence: the menu labels, the two flags, the
            ' weapon records with Mise and Nedan, the screen texts, the counters, and finally the
            ' visibility that depends on those counters. The path is built exactly as in the save
            ' branch.
            Case "ロード"
                Dim F1path As String
                F1path = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                ' The folder is created here as well, so it exists after a load attempt even when
                ' no save file is found.
                Directory.CreateDirectory(F1path & "\shikohuri")
                ' The confirmation is only asked when a save file exists. Otherwise the player
                ' gets the message at the end and no game state is changed.
                If System.IO.File.Exists(F1path & "\shikohuri\dat.txt") Then
                    ' Choosing Cancel leaves every field as it was. The reader is not opened until
                    ' the player agrees.
                    If MsgBox(F1path & "\shikohuri\dat.txtからデータを読み込みます。" & "現在の保存されていないデータは破棄されますがよろしいですか？", vbOKCancel, "ロード") = vbOK Then
                        ' This must use the same encoding as the StreamWriter in the save branch,
                        ' or the name and the other text fields would be decoded with the wrong
                        ' code page.
                        Dim objReader As New System.IO.StreamReader(F1path & "\shikohuri\dat.txt", System.Text.Encoding.Default)

                        ' Lines are read in exactly the order the save branch writes them. Each
                        ' value is assigned as soon as it is read, so an exception part-way
                        ' through leaves the earlier fields already replaced by the file's values.
                        namae.Text = objReader.ReadLine
                        ' The Long result becomes label text with no leading space, unlike the Str
                        ' output used on the other screens. A stored 8130 becomes "1000".
                        sikin.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' A line that is not a whole number, such as one edited by hand to "abc",
                        ' makes CLng throw InvalidCastException here. By then namae and sikin have
                        ' already been replaced.
                        timeido.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        bukisu.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' The restored clear text is tested further down to show or hide Label17
                        ' and clear, and the wholesaler branch tests the same label for its extra
                        ' item.
                        clear.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        nen.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        tuki.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' syu is the last of the seven label values. The next two lines of the
                        ' file are the flags.
                        syu.Text = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' A stored -7211 gives -1 and then True. A stored 7210 gives 0 and then
                        ' False. Any other non-zero result also becomes True.
                        godF = CBool(CLng(objReader.ReadLine) Xor &H1C2AL)
                        ' kobitF is only stored here. It reaches the screen through the
                        ' saikutu1.kobit line near the end of this branch, after the reader is
                        ' closed.
                        kobitF = CBool(CLng(objReader.ReadLine) Xor &H1C2AL)
                        ' Same nine-line order per record as the save loop. The loop variable j is
                        ' a Byte, which holds 0 to 15 and the step past 15.
                        For j As Byte = 0 To 15
                            Buki(j).AttackP = CLng(objReader.ReadLine) Xor &H1C2AL
                            Buki(j).Hyouka = CLng(objReader.ReadLine) Xor &H1C2AL
                            ' The save rounded Jyuryo with CLng, so a fractional value comes back
                            ' as the rounded whole number: a Jyuryo of 2.5 before saving is 2
                            ' after loading.
                            Buki(j).Jyuryo = CLng(objReader.ReadLine) Xor &H1C2AL
                            ' Name takes the whole line with no trimming, so spaces at either end
                            ' survive the round trip. StreamReader.ReadLine returns Nothing once
                            ' the end of the file is reached, so a file cut short would leave text
                            ' fields like this one set to Nothing.
                            Buki(j).Name = objReader.ReadLine
                            Buki(j).Taikyu = CLng(objReader.ReadLine) Xor &H1C2AL
                            Buki(j).WNO = CLng(objReader.ReadLine) Xor &H1C2AL
                            ' WType is restored as raw text, with no conversion and no check
                            ' against any list of types.
                            Buki(j).WType = objReader.ReadLine
                            ' Mise and Nedan are what the shelf screen rebuilds its slots from the
                            ' next time it is opened.
                            Mise(j) = objReader.ReadLine
                            ' A stored 7430 gives a Nedan of 300, which the shelf branch will show
                            ' as " 300".
                            Nedan(j) = CLng(objReader.ReadLine) Xor &H1C2AL
                        Next
                        ' The 112 control-text lines start here, seven blocks of sixteen. Each is
                        ' assigned to Text without any conversion, so a slot saved empty comes
                        ' back as an empty string.
                        bukiko1.buki0.Text = objReader.ReadLine
                        bukiko1.buki1.Text = objReader.ReadLine
                        bukiko1.buki2.Text = objReader.ReadLine
                        bukiko1.buki3.Text = objReader.ReadLine
                        bukiko1.buki4.Text = objReader.ReadLine
                        bukiko1.buki5.Text = objReader.ReadLine
                        bukiko1.buki6.Text = objReader.ReadLine
                        bukiko1.buki7.Text = objReader.ReadLine
                        bukiko1.buki8.Text = objReader.ReadLine
                        bukiko1.buki9.Text = objReader.ReadLine
                        bukiko1.buki10.Text = objReader.ReadLine
                        bukiko1.buki11.Text = objReader.ReadLine
                        bukiko1.buki12.Text = objReader.ReadLine
                        bukiko1.buki13.Text = objReader.ReadLine
                        bukiko1.buki14.Text = objReader.ReadLine
                        bukiko1.buki15.Text = objReader.ReadLine
                        ' The reads are purely positional. If one line were missing earlier in the
                        ' file, every value from here on would land one control early, and the
                        ' last counter would be read from past the end of the file.
                        bukiko1.bukisyu0.Text = objReader.ReadLine
                        bukiko1.bukisyu1.Text = objReader.ReadLine
                        bukiko1.bukisyu2.Text = objReader.ReadLine
                        bukiko1.bukisyu3.Text = objReader.ReadLine
                        bukiko1.bukisyu4.Text = objReader.ReadLine
                        bukiko1.bukisyu5.Text = objReader.ReadLine
                        bukiko1.bukisyu6.Text = objReader.ReadLine
                        bukiko1.bukisyu7.Text = objReader.ReadLine
                        bukiko1.bukisyu8.Text = objReader.ReadLine
                        bukiko1.bukisyu9.Text = objReader.ReadLine
                        bukiko1.bukisyu10.Text = objReader.ReadLine
                        bukiko1.bukisyu11.Text = objReader.ReadLine
                        bukiko1.bukisyu12.Text = objReader.ReadLine
                        bukiko1.bukisyu13.Text = objReader.ReadLine
                        bukiko1.bukisyu14.Text = objReader.ReadLine
                        bukiko1.bukisyu15.Text = objReader.ReadLine
                        ' These restored shelf texts only last until the shelf screen is next
                        ' opened, when every slot is rebuilt from Mise and Nedan.
                        misedana.Mbuki0.Text = objReader.ReadLine
                        misedana.Mbuki1.Text = objReader.ReadLine
                        misedana.Mbuki2.Text = objReader.ReadLine
                        misedana.Mbuki3.Text = objReader.ReadLine
                        misedana.Mbuki4.Text = objReader.ReadLine
                        misedana.Mbuki5.Text = objReader.ReadLine
                        misedana.Mbuki6.Text = objReader.ReadLine
                        misedana.Mbuki7.Text = objReader.ReadLine
                        misedana.Mbuki8.Text = objReader.ReadLine
                        misedana.Mbuki9.Text = objReader.ReadLine
                        misedana.Mbuki10.Text = objReader.ReadLine
                        misedana.Mbuki11.Text = objReader.ReadLine
                        misedana.Mbuki12.Text = objReader.ReadLine
                        misedana.Mbuki13.Text = objReader.ReadLine
                        misedana.Mbuki14.Text = objReader.ReadLine
                        misedana.Mbuki15.Text = objReader.ReadLine
                        ' The Mkati texts come back with their leading space intact, exactly as
                        ' Str$ produced them before the save.
                        misedana.Mkati0.Text = objReader.ReadLine
                        misedana.Mkati1.Text = objReader.ReadLine
                        misedana.Mkati2.Text = objReader.ReadLine
                        misedana.Mkati3.Text = objReader.ReadLine
                        misedana.Mkati4.Text = objReader.ReadLine
                        misedana.Mkati5.Text = objReader.ReadLine
                        misedana.Mkati6.Text = objReader.ReadLine
                        misedana.Mkati7.Text = objReader.ReadLine
                        misedana.Mkati8.Text = objReader.ReadLine
                        misedana.Mkati9.Text = objReader.ReadLine
                        misedana.Mkati10.Text = objReader.ReadLine
                        misedana.Mkati11.Text = objReader.ReadLine
                        misedana.Mkati12.Text = objReader.ReadLine
                        misedana.Mkati13.Text = objReader.ReadLine
                        misedana.Mkati14.Text = objReader.ReadLine
                        misedana.Mkati15.Text = objReader.ReadLine
                        ' The kou texts are restored before KouY is read, so each ore slot gets
                        ' its text now and its visibility only at the end of this branch.
                        kouko1.kou0.Text = objReader.ReadLine
                        kouko1.kou1.Text = objReader.ReadLine
                        kouko1.kou2.Text = objReader.ReadLine
                        kouko1.kou3.Text = objReader.ReadLine
                        kouko1.kou4.Text = objReader.ReadLine
                        kouko1.kou5.Text = objReader.ReadLine
                        kouko1.kou6.Text = objReader.ReadLine
                        kouko1.kou7.Text = objReader.ReadLine
                        kouko1.kou8.Text = objReader.ReadLine
                        kouko1.kou9.Text = objReader.ReadLine
                        kouko1.kou10.Text = objReader.ReadLine
                        kouko1.kou11.Text = objReader.ReadLine
                        kouko1.kou12.Text = objReader.ReadLine
                        kouko1.kou13.Text = objReader.ReadLine
                        kouko1.kou14.Text = objReader.ReadLine
                        kouko1.kou15.Text = objReader.ReadLine
                        ' sozaiko1 is filled in two blocks, so first and then ko, in the same
                        ' order as the save.
                        sozaiko1.so0.Text = objReader.ReadLine
                        sozaiko1.so1.Text = objReader.ReadLine
                        sozaiko1.so2.Text = objReader.ReadLine
                        sozaiko1.so3.Text = objReader.ReadLine
                        sozaiko1.so4.Text = objReader.ReadLine
                        sozaiko1.so5.Text = objReader.ReadLine
                        sozaiko1.so6.Text = objReader.ReadLine
                        sozaiko1.so7.Text = objReader.ReadLine
                        sozaiko1.so8.Text = objReader.ReadLine
                        sozaiko1.so9.Text = objReader.ReadLine
                        sozaiko1.so10.Text = objReader.ReadLine
                        sozaiko1.so11.Text = objReader.ReadLine
                        sozaiko1.so12.Text = objReader.ReadLine
                        sozaiko1.so13.Text = objReader.ReadLine
                        sozaiko1.so14.Text = objReader.ReadLine
                        sozaiko1.so15.Text = objReader.ReadLine
                        ' ko is the last text block. The line after ko15 is the first counter,
                        ' Wmake.
                        sozaiko1.ko0.Text = objReader.ReadLine
                        sozaiko1.ko1.Text = objReader.ReadLine
                        sozaiko1.ko2.Text = objReader.ReadLine
                        sozaiko1.ko3.Text = objReader.ReadLine
                        sozaiko1.ko4.Text = objReader.ReadLine
                        sozaiko1.ko5.Text = objReader.ReadLine
                        sozaiko1.ko6.Text = objReader.ReadLine
                        sozaiko1.ko7.Text = objReader.ReadLine
                        sozaiko1.ko8.Text = objReader.ReadLine
                        sozaiko1.ko9.Text = objReader.ReadLine
                        sozaiko1.ko10.Text = objReader.ReadLine
                        sozaiko1.ko11.Text = objReader.ReadLine
                        sozaiko1.ko12.Text = objReader.ReadLine
                        sozaiko1.ko13.Text = objReader.ReadLine
                        sozaiko1.ko14.Text = objReader.ReadLine
                        sozaiko1.ko15.Text = objReader.ReadLine
                        ' The counters are read in the same order they were written. A value
                        ' outside the range of the target field's type would fail on assignment.
                        Wmake = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' BukiY read here is used by the visibility Select below and, through the
                        ' upkeep sum, by main_MouseMove.
                        BukiY = CLng(objReader.ReadLine) Xor &H1C2AL
                        KouY = CLng(objReader.ReadLine) Xor &H1C2AL
                        SozaiY = CLng(objReader.ReadLine) Xor &H1C2AL
                        UriY = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' The loaded YokouLV reaches kaji1 only when main_MouseMove runs again.
                        ' The load branch itself enables or disables no kaji1 control.
                        YokouLV = CLng(objReader.ReadLine) Xor &H1C2AL
                        ' Kin through Syun go into fields only. The stat labels kinryoku, gijyutu,
                        ' tairyoku and syunbin keep the old numbers until the pointer moves over
                        ' the menu background and main_MouseMove copies the new ones.
                        Kin = CLng(objReader.ReadLine) Xor &H1C2AL
                        Gi = CLng(objReader.ReadLine) Xor &H1C2AL
                        Tai = CLng(objReader.ReadLine) Xor &H1C2AL
                        Syun = CLng(objReader.ReadLine) Xor &H1C2AL


                        ' The reader is closed before the screens are updated. Everything after
                        ' this point works only on values already in memory.
                        objReader.Close()
                        ' Val yields 0 for empty or non-numeric text, so the clear display is
                        ' hidden unless the loaded count is above zero.
                        If Val(Me.clear.Text) > 0 Then
                            ' Label17 and clear are always shown or hidden together, so the count
                            ' never appears without its caption. For example, a loaded clear of
                            ' "3" shows both, and "0" hides both.
                            Me.Label17.Visible = True
                            Me.clear.Visible = True
                        Else
                            Me.Label17.Visible = False
                            Me.clear.Visible = False
                        End If
                        ' The loaded godF shows or hides the god control in togijyo, and kobitF
                        ' does the same for the kobit control in saikutu1.
                        togijyo.god.Visible = godF
                        ' These two lines are the only places in this handler where the loaded
                        ' flags affect a screen. The save branch only writes them to the file.
                        saikutu1.kobit.Visible = kobitF
                        ' BukiY sets how many weapon slots are visible: slots 0 to BukiY-1 are
                        ' shown and the rest hidden. For example, a BukiY of 5 shows buki0 to
                        ' buki4 and hides buki5 to buki15. Only 3 to 16 are handled. Any other
                        ' value matches no Case and leaves the slots' visibility as it was.
                        Select Case BukiY
                            ' For a BukiY of 3, buki0 to buki2 are visible and buki3 to buki15 are
                            ' hidden. Each Case writes all sixteen Visible properties, so the
                            ' result does not depend on what was visible before the load.
                            Case 3
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = False
                                bukiko1.buki4.Visible = False
                                bukiko1.buki5.Visible = False
                                bukiko1.buki6.Visible = False
                                bukiko1.buki7.Visible = False
                                bukiko1.buki8.Visible = False
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            ' The Case number is the count of visible weapon slots. With 4, slots
                            ' buki0 to buki3 are shown.
                            Case 4
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = False
                                bukiko1.buki5.Visible = False
                                bukiko1.buki6.Visible = False
                                bukiko1.buki7.Visible = False
                                bukiko1.buki8.Visible = False
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 5
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = False
                                bukiko1.buki6.Visible = False
                                bukiko1.buki7.Visible = False
                                bukiko1.buki8.Visible = False
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            ' With a BukiY of 6, slots 0 to 5 are visible. A hidden slot still
                            ' holds the text loaded above and shows it again once a later change
                            ' makes it visible.
                            Case 6
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = False
                                bukiko1.buki7.Visible = False
                                bukiko1.buki8.Visible = False
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 7
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = False
                                bukiko1.buki8.Visible = False
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            ' A loaded BukiY of 8 shows eight slots, buki0 to buki7, and hides the
                            ' other eight.
                            Case 8
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = False
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 9
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = False
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 10
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = False
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 11
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = True
                                bukiko1.buki11.Visible = False
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            ' With 12, only buki12 to buki15 stay hidden.
                            Case 12
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = True
                                bukiko1.buki11.Visible = True
                                bukiko1.buki12.Visible = False
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 13
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = True
                                bukiko1.buki11.Visible = True
                                bukiko1.buki12.Visible = True
                                bukiko1.buki13.Visible = False
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 14
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = True
                                bukiko1.buki11.Visible = True
                                bukiko1.buki12.Visible = True
                                bukiko1.buki13.Visible = True
                                bukiko1.buki14.Visible = False
                                bukiko1.buki15.Visible = False
                            Case 15
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = True
                                bukiko1.buki11.Visible = True
                                bukiko1.buki12.Visible = True
                                bukiko1.buki13.Visible = True
                                bukiko1.buki14.Visible = True
                                bukiko1.buki15.Visible = False
                            ' Case 16 shows every weapon slot. A BukiY above 16 matches no Case,
                            ' so the slots keep the visibility they had before the load.
                            Case 16
                                bukiko1.buki0.Visible = True
                                bukiko1.buki1.Visible = True
                                bukiko1.buki2.Visible = True
                                bukiko1.buki3.Visible = True
                                bukiko1.buki4.Visible = True
                                bukiko1.buki5.Visible = True
                                bukiko1.buki6.Visible = True
                                bukiko1.buki7.Visible = True
                                bukiko1.buki8.Visible = True
                                bukiko1.buki9.Visible = True
                                bukiko1.buki10.Visible = True
                                bukiko1.buki11.Visible = True
                                bukiko1.buki12.Visible = True
                                bukiko1.buki13.Visible = True
                                bukiko1.buki14.Visible = True
                                bukiko1.buki15.Visible = True
                        End Select
                        ' UriY works the same way for the shelf slots Mbuki0 to Mbuki15, with
                        ' cases from 2 to 16. A UriY of 2 shows only Mbuki0 and Mbuki1, and a
                        ' value outside 2 to 16 changes nothing.
                        Select Case UriY
                            ' Only the Mbuki name boxes change here. Mkati0 to Mkati15 keep their
                            ' own visibility, so with a UriY of 2 the price boxes beyond slot 1
                            ' are not hidden by this Select.
                            Case 2
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = False
                                misedana.Mbuki3.Visible = False
                                misedana.Mbuki4.Visible = False
                                misedana.Mbuki5.Visible = False
                                misedana.Mbuki6.Visible = False
                                misedana.Mbuki7.Visible = False
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 3
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = False
                                misedana.Mbuki4.Visible = False
                                misedana.Mbuki5.Visible = False
                                misedana.Mbuki6.Visible = False
                                misedana.Mbuki7.Visible = False
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 4
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = False
                                misedana.Mbuki5.Visible = False
                                misedana.Mbuki6.Visible = False
                                misedana.Mbuki7.Visible = False
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            ' With a UriY of 5, Mbuki0 to Mbuki4 are visible. The shelf branch
                            ' still writes text into Mbuki5 to Mbuki15, but while hidden they do
                            ' not show it.
                            Case 5
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = False
                                misedana.Mbuki6.Visible = False
                                misedana.Mbuki7.Visible = False
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 6
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = False
                                misedana.Mbuki7.Visible = False
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 7
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = False
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            ' A UriY of 8 shows half the shelf: Mbuki0 to Mbuki7.
                            Case 8
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = False
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 9
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = False
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 10
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = False
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 11
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = True
                                misedana.Mbuki11.Visible = False
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            ' With 12, only Mbuki12 to Mbuki15 stay hidden.
                            Case 12
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = True
                                misedana.Mbuki11.Visible = True
                                misedana.Mbuki12.Visible = False
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 13
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = True
                                misedana.Mbuki11.Visible = True
                                misedana.Mbuki12.Visible = True
                                misedana.Mbuki13.Visible = False
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 14
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = True
                                misedana.Mbuki11.Visible = True
                                misedana.Mbuki12.Visible = True
                                misedana.Mbuki13.Visible = True
                                misedana.Mbuki14.Visible = False
                                misedana.Mbuki15.Visible = False
                            Case 15
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = True
                                misedana.Mbuki11.Visible = True
                                misedana.Mbuki12.Visible = True
                                misedana.Mbuki13.Visible = True
                                misedana.Mbuki14.Visible = True
                                misedana.Mbuki15.Visible = False
                            ' Case 16 shows all sixteen name boxes. As with BukiY, any larger UriY
                            ' leaves them as they were.
                            Case 16
                                misedana.Mbuki0.Visible = True
                                misedana.Mbuki1.Visible = True
                                misedana.Mbuki2.Visible = True
                                misedana.Mbuki3.Visible = True
                                misedana.Mbuki4.Visible = True
                                misedana.Mbuki5.Visible = True
                                misedana.Mbuki6.Visible = True
                                misedana.Mbuki7.Visible = True
                                misedana.Mbuki8.Visible = True
                                misedana.Mbuki9.Visible = True
                                misedana.Mbuki10.Visible = True
                                misedana.Mbuki11.Visible = True
                                misedana.Mbuki12.Visible = True
                                misedana.Mbuki13.Visible = True
                                misedana.Mbuki14.Visible = True
                                misedana.Mbuki15.Visible = True
                        End Select
                        ' KouY sets the visible ore slots kou0 to kou15 in the same way, with
                        ' cases from 2 to 16. Any other value leaves their visibility unchanged.
                        Select Case KouY
                            ' KouY changes only kouko1's kou controls. With 2, kou2 to kou15 are
                            ' hidden, but the text loaded into them stays in place.
                            Case 2
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = False
                                kouko1.kou3.Visible = False
                                kouko1.kou4.Visible = False
                                kouko1.kou5.Visible = False
                                kouko1.kou6.Visible = False
                                kouko1.kou7.Visible = False
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 3
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = False
                                kouko1.kou4.Visible = False
                                kouko1.kou5.Visible = False
                                kouko1.kou6.Visible = False
                                kouko1.kou7.Visible = False
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 4
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = False
                                kouko1.kou5.Visible = False
                                kouko1.kou6.Visible = False
                                kouko1.kou7.Visible = False
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            ' A KouY of 5 shows kou0 to kou4. The same KouY is shown as " 5" on
                            ' the storage screen when it is next opened.
                            Case 5
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = False
                                kouko1.kou6.Visible = False
                                kouko1.kou7.Visible = False
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 6
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = False
                                kouko1.kou7.Visible = False
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 7
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = False
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            ' With 8, kou0 to kou7 are visible and kou8 to kou15 are hidden.
                            Case 8
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = False
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 9
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = False
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 10
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = False
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 11
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = True
                                kouko1.kou11.Visible = False
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 12
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = True
                                kouko1.kou11.Visible = True
                                kouko1.kou12.Visible = False
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 13
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = True
                                kouko1.kou11.Visible = True
                                kouko1.kou12.Visible = True
                                kouko1.kou13.Visible = False
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 14
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = True
                                kouko1.kou11.Visible = True
                                kouko1.kou12.Visible = True
                                kouko1.kou13.Visible = True
                                kouko1.kou14.Visible = False
                                kouko1.kou15.Visible = False
                            Case 15
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = True
                                kouko1.kou11.Visible = True
                                kouko1.kou12.Visible = True
                                kouko1.kou13.Visible = True
                                kouko1.kou14.Visible = True
                                kouko1.kou15.Visible = False
                            ' Case 16 shows every ore slot. A KouY above 16 or below 2 leaves the
                            ' kou controls as they were.
                            Case 16
                                kouko1.kou0.Visible = True
                                kouko1.kou1.Visible = True
                                kouko1.kou2.Visible = True
                                kouko1.kou3.Visible = True
                                kouko1.kou4.Visible = True
                                kouko1.kou5.Visible = True
                                kouko1.kou6.Visible = True
                                kouko1.kou7.Visible = True
                                kouko1.kou8.Visible = True
                                kouko1.kou9.Visible = True
                                kouko1.kou10.Visible = True
                                kouko1.kou11.Visible = True
                                kouko1.kou12.Visible = True
                                kouko1.kou13.Visible = True
                                kouko1.kou14.Visible = True
                                kouko1.kou15.Visible = True
                        End Select
                        ' SozaiY sets the visible material slots so0 to so15 in the same way, with
                        ' cases from 2 to 16. Any other value leaves their visibility unchanged.
                        Select Case SozaiY
                            ' SozaiY changes only so0 to so15. The ko0 to ko15 controls on the
                            ' same screen keep their visibility whatever SozaiY is.
                            Case 2
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = False
                                sozaiko1.so3.Visible = False
                                sozaiko1.so4.Visible = False
                                sozaiko1.so5.Visible = False
                                sozaiko1.so6.Visible = False
                                sozaiko1.so7.Visible = False
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 3
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = False
                                sozaiko1.so4.Visible = False
                                sozaiko1.so5.Visible = False
                                sozaiko1.so6.Visible = False
                                sozaiko1.so7.Visible = False
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 4
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = False
                                sozaiko1.so5.Visible = False
                                sozaiko1.so6.Visible = False
                                sozaiko1.so7.Visible = False
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            ' A SozaiY of 5 shows so0 to so4 and hides so5 to so15.
                            Case 5
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = False
                                sozaiko1.so6.Visible = False
                                sozaiko1.so7.Visible = False
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 6
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = False
                                sozaiko1.so7.Visible = False
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 7
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = False
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 8
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = False
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            ' With 9, so0 to so8 are visible.
                            Case 9
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = False
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 10
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = False
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 11
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = True
                                sozaiko1.so11.Visible = False
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 12
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = True
                                sozaiko1.so11.Visible = True
                                sozaiko1.so12.Visible = False
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 13
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = True
                                sozaiko1.so11.Visible = True
                                sozaiko1.so12.Visible = True
                                sozaiko1.so13.Visible = False
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 14
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = True
                                sozaiko1.so11.Visible = True
                                sozaiko1.so12.Visible = True
                                sozaiko1.so13.Visible = True
                                sozaiko1.so14.Visible = False
                                sozaiko1.so15.Visible = False
                            Case 15
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = True
                                sozaiko1.so11.Visible = True
                                sozaiko1.so12.Visible = True
                                sozaiko1.so13.Visible = True
                                sozaiko1.so14.Visible = True
                                sozaiko1.so15.Visible = False
                            ' Case 16 is the last visibility step of the load. It shows all
                            ' sixteen so slots, and after it the branch ends with no message to
                            ' the player.
                            Case 16
                                sozaiko1.so0.Visible = True
                                sozaiko1.so1.Visible = True
                                sozaiko1.so2.Visible = True
                                sozaiko1.so3.Visible = True
                                sozaiko1.so4.Visible = True
                                sozaiko1.so5.Visible = True
                                sozaiko1.so6.Visible = True
                                sozaiko1.so7.Visible = True
                                sozaiko1.so8.Visible = True
                                sozaiko1.so9.Visible = True
                                sozaiko1.so10.Visible = True
                                sozaiko1.so11.Visible = True
                                sozaiko1.so12.Visible = True
                                sozaiko1.so13.Visible = True
                                sozaiko1.so14.Visible = True
                                sozaiko1.so15.Visible = True
                        End Select

                    End If

                Else
                    ' Reached only when dat.txt is missing. No game state has been changed.
                    MsgBox("セーブデータが存在しません。", vbOKOnly, "セーブデータなし")
                End If
        End Select
    End Sub



End Class
