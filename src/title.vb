''' <summary>
''' Title form. It starts a new game through settei, or rebuilds a saved game from a fixed-order
''' text file and opens main1. The two timers flash the background: Timer fires every 5000 ms and
''' arms critical, which steps through four colors and then turns itself off.
''' </summary>
Public Class title

    ''' <summary>
    ''' Step counter for the flash in critical_Tick. It runs from 0 to 3 and is reset to 0 after the
    ''' fourth tick, so every flash starts from the first color. As a field, it keeps its value
    ''' between ticks.
    ''' </summary>
    Dim C As Byte

    ''' <summary>
    ''' Runs once when the form is first loaded, before either menu label can be clicked. These
    ''' three calls have therefore finished whether the player starts fresh or loads a save. The
    ''' load path below does not repeat them.
    ''' </summary>
    Private Sub title_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kouseki is handed to StoneSet here and is not read or written again anywhere in this
        ' form, so whatever StoneSet leaves in it is the state that both the new-game path and the
        ' load path start from.
        Call StoneSet(Kouseki)
        ' Sozai follows the same pattern with SubStoneSet. Neither menu handler touches Sozai
        ' afterwards, so loading a save does not overwrite what this call sets up.
        Call SubStoneSet(Sozai)
        ' EParaSet receives EData as the last of the three calls. Each call takes its own
        ' argument, and the handler returns without checking anything they produce.
        Call EParaSet(EData)
    End Sub

    ''' <summary>
    ''' Timer is turned off first so no new flash is armed while the title is hidden. A flash
    ''' already in progress still finishes its remaining ticks and then stops itself.
    ''' </summary>
    Private Sub Newgame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Newgame.Click
        ' Timer_Tick is the only code in this form that sets critical.Enabled to True. Stopping
        ' Timer here is therefore enough to end the flashing once the current four-tick run
        ' reaches its reset in critical_Tick.
        Timer.Enabled = False
        ' The title is hidden rather than closed, so this form object and its fields stay alive.
        settei.Show()
        ' Set after Show so that whatever position settei takes when first shown is then replaced
        ' by the title's position.
        settei.Location = Me.Location
        ' Hide only makes the title invisible, and its timers keep their Enabled state. Nothing in
        ' this form enables Timer again, so unless other code does, the title does not start a new
        ' flash after this point.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Restores the resting color. Black matches the form's own BackColor, so the label blends back
    ''' into the background when the pointer leaves.
    ''' </summary>
    Private Sub Newgame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Newgame.MouseLeave
        ' Color.Black is assigned directly rather than taken from Me.BackColor. If the pointer
        ' leaves during a flash, the label turns black even while the form behind it is White or
        ' Yellow.
        Newgame.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over the label, so Gray is reapplied each
    ''' time. Together with MouseLeave this gives the hover highlight.
    ''' </summary>
    Private Sub Newgame_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Newgame.MouseMove
        ' Once set explicitly, the label's BackColor no longer follows the form's. The Gray
        ' highlight therefore stays in place while critical_Tick repaints the form around it.
        Newgame.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Loads the single save file. It is read strictly line by line in a fixed order, with no field
    ''' names or counts, so this sequence must match the writer exactly. The layout is 10 header
    ''' lines, 16 weapon records of 9 lines each (144), 7 groups of 16 control texts (112), then 10
    ''' more numeric lines, 276 lines in all. Adding, removing or reordering a field on either side
    ''' shifts every later value.
    ''' </summary>
    Private Sub Loadgame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loadgame.Click

        ' Disabled before the file check, so the flash also stays off when the save file is
        ' missing and only the message box is shown.
        Timer.Enabled = False

        ' The save is looked up under the user's application data folder reported by the runtime,
        ' with "\shikohuri\dat.txt" appended. The code that writes the save has to resolve the
        ' same path.
        Dim F1path As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        ' A missing file is the only case checked up front. If a numeric line holds text that CLng
        ' cannot convert, CLng throws InvalidCastException. Fields assigned before that point keep
        ' the values already read.
        If System.IO.File.Exists(F1path & "\shikohuri\dat.txt") Then

            ' The two-argument StreamReader constructor used below also looks for a byte order
            ' mark. A save that begins with one is decoded with that encoding instead of
            ' Encoding.Default, and a save without one uses the default code page for every line.
            Dim SR As System.IO.StreamReader
            ' Encoding.Default is the system ANSI code page. The Japanese text lines (names,
            ' weapon types, control texts) read back correctly only when the file was written with
            ' the same code page.
            SR = New System.IO.StreamReader(F1path & "\shikohuri\dat.txt", System.Text.Encoding.Default)

            ' Starts at 0. The loop below uses it as the index 0 to 15 into Buki, Mise and Nedan,
            ' so those arrays must have at least 16 elements.
            Dim Counter As Byte

            ' The player name is stored as plain text. Only numeric lines carry the XOR step.
            main1.namae.Text = SR.ReadLine
            ' Every numeric line is stored XORed with &H1C2A and decoded by XORing again with the
            ' same constant, because XOR with a fixed value is its own inverse. Example: a stored
            ' "7310" (&H1C8E) decodes to &H1C8E Xor &H1C2A = &HA4 = 164, and a stored 7210 decodes
            ' to 0. The Long result is assigned to Text, so the label shows the decimal number.
            main1.sikin.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' Decoded the same way as sikin. A stored 7211 is &H1C2B, which differs from &H1C2A
            ' only in the lowest bit, so it decodes to 1 and the label shows "1".
            main1.timeido.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' The XOR works on the whole 64-bit Long, so negative stored values decode as well. A
            ' stored -7211 is the bitwise complement of &H1C2A, and XORing them gives all ones,
            ' which is -1.
            main1.bukisu.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' clear.Text receives the decoded value, not the stored one. The visibility check
            ' after the reads parses this text again with Val, so a stored 7210 becomes "0" and
            ' hides the clear counter.
            main1.clear.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' CLng rounds a line that has a fraction before the XOR is applied, so a stored
            ' "7210.6" becomes 7211 and decodes to 1. A blank line throws InvalidCastException,
            ' and a number outside the Long range throws OverflowException instead.
            main1.nen.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' tuki is the seventh value read. If an earlier line is missing or extra, this read
            ' lands on the wrong field, and no error occurs as long as that line still parses as a
            ' number.
            main1.tuki.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' syu is the last of the main1 header values. main1 is not shown until every later
            ' group has been read and every visibility switch below has been applied.
            main1.syu.Text = CLng(SR.ReadLine) Xor &H1C2A
            ' These flags are stored as numbers too. The decoded value is compared with True
            ' further down to reveal extra controls.
            godF = CLng(SR.ReadLine) Xor &H1C2A
            ' In this method godF and kobitF are read only by the two If checks that follow
            ' SR.Close. Their decoded values matter here solely for whether the god and kobit
            ' labels are switched on.
            kobitF = CLng(SR.ReadLine) Xor &H1C2A

            ' Runs for Counter = 0 through 15 and stops once it reaches 16. Each pass reads one
            ' 9-line record per weapon slot, in the order AttackP, Hyouka, Jyuryo, Name, Taikyu,
            ' WNO, WType, Mise, Nedan.
            Do Until Counter > 15
                ' Each numeric field of the record is decoded with the same XOR constant as the
                ' header values.
                Buki(Counter).AttackP = CLng(SR.ReadLine) Xor &H1C2A
                ' Record 0 starts with the 11th value read, and record N starts with the (11 +
                ' 9N)th. Record 15 therefore takes the 146th to 154th values, and the label texts
                ' begin with the 155th.
                Buki(Counter).Hyouka = CLng(SR.ReadLine) Xor &H1C2A
                ' Numeric and text fields alternate unevenly within a record: three numbers, a
                ' name, two numbers, two texts, then a number. The writer has to emit exactly this
                ' mix in this order.
                Buki(Counter).Jyuryo = CLng(SR.ReadLine) Xor &H1C2A
                ' Name, WType and the Mise entry are plain text lines and are not XOR-decoded.
                ' Moving one of them onto a numeric position would feed text to CLng.
                Buki(Counter).Name = SR.ReadLine
                ' Taikyu is read right after Name. ReadLine splits on line breaks, so a saved Name
                ' containing one would push this field and every later field of this and the
                ' following records one position further.
                Buki(Counter).Taikyu = CLng(SR.ReadLine) Xor &H1C2A
                ' WNO is decoded like the other numbers but plays no part in placing the record.
                ' Counter alone decides which Buki slot the record fills, whatever value WNO
                ' holds.
                Buki(Counter).WNO = CLng(SR.ReadLine) Xor &H1C2A
                ' WType is loaded as text into Buki here, while the bukisyu labels are restored
                ' separately further down. The two are read independently and are not compared
                ' with each other.
                Buki(Counter).WType = SR.ReadLine
                ' Mise shares the Counter index with Buki, so Mise(N) always belongs to the record
                ' that filled Buki(N). The text is kept exactly as read.
                Mise(Counter) = SR.ReadLine
                ' Nedan closes each record and is the last read before Counter advances. A value
                ' saved for slot N lands in Nedan(N), in step with Buki(N) and Mise(N).
                Nedan(Counter) = CLng(SR.ReadLine) Xor &H1C2A

                ' Byte is wide enough here, since the highest value reached is 16.
                Counter += 1
            Loop

            ' From here, seven groups of sixteen lines are copied straight into label texts on
            ' bukiko1, misedana, kouko1 and sozaiko1 with no decoding. Every slot's text is
            ' restored, including slots that the counts below leave hidden.
            bukiko1.buki0.Text = SR.ReadLine
            ' bukiko1 and the other storage forms are used through their default form instances.
            ' The first access creates a form without showing it, so these Text values are already
            ' in place when the form is later opened.
            bukiko1.buki1.Text = SR.ReadLine
            bukiko1.buki2.Text = SR.ReadLine
            bukiko1.buki3.Text = SR.ReadLine
            bukiko1.buki4.Text = SR.ReadLine
            bukiko1.buki5.Text = SR.ReadLine
            bukiko1.buki6.Text = SR.ReadLine
            bukiko1.buki7.Text = SR.ReadLine
            ' These sixteen reads run in index order from buki0 to buki15. The label name alone
            ' ties a saved text to its slot, so reordering these statements changes which slot
            ' each text appears in.
            bukiko1.buki8.Text = SR.ReadLine
            bukiko1.buki9.Text = SR.ReadLine
            bukiko1.buki10.Text = SR.ReadLine
            ' buki11 is the 166th value read, which is 155 plus its index 11. The same offset rule
            ' holds for every label in this group.
            bukiko1.buki11.Text = SR.ReadLine
            bukiko1.buki12.Text = SR.ReadLine
            bukiko1.buki13.Text = SR.ReadLine
            bukiko1.buki14.Text = SR.ReadLine
            ' buki15 is the 170th value read and the last of the first label group.
            bukiko1.buki15.Text = SR.ReadLine

            ' The bukisyu group follows directly, so the type text for slot N is read sixteen
            ' values after its buki text. bukisyu1 is the 172nd value.
            bukiko1.bukisyu0.Text = SR.ReadLine
            bukiko1.bukisyu1.Text = SR.ReadLine
            bukiko1.bukisyu2.Text = SR.ReadLine
            bukiko1.bukisyu3.Text = SR.ReadLine
            bukiko1.bukisyu4.Text = SR.ReadLine
            bukiko1.bukisyu5.Text = SR.ReadLine
            bukiko1.bukisyu6.Text = SR.ReadLine
            bukiko1.bukisyu7.Text = SR.ReadLine
            ' No count in this method switches the bukisyu labels. Only their Text is restored,
            ' and their Visible states stay as they already were.
            bukiko1.bukisyu8.Text = SR.ReadLine
            bukiko1.bukisyu9.Text = SR.ReadLine
            ' bukisyu10 is the 181st value read, which is 171 plus its index.
            bukiko1.bukisyu10.Text = SR.ReadLine
            bukiko1.bukisyu11.Text = SR.ReadLine
            bukiko1.bukisyu12.Text = SR.ReadLine
            bukiko1.bukisyu13.Text = SR.ReadLine
            bukiko1.bukisyu14.Text = SR.ReadLine
            ' bukisyu15 ends the part of the file that belongs to bukiko1. The next sixteen values
            ' go to misedana.
            bukiko1.bukisyu15.Text = SR.ReadLine

            ' The shelf texts are restored for all sixteen slots. Whether a shelf slot is shown is
            ' decided later by UriY alone, not by whether its line is empty.
            misedana.Mbuki0.Text = SR.ReadLine
            ' The Mbuki group occupies the 187th to 202nd values read, and Mbuki1 is the 188th.
            misedana.Mbuki1.Text = SR.ReadLine
            misedana.Mbuki2.Text = SR.ReadLine
            misedana.Mbuki3.Text = SR.ReadLine
            misedana.Mbuki4.Text = SR.ReadLine
            misedana.Mbuki5.Text = SR.ReadLine
            misedana.Mbuki6.Text = SR.ReadLine
            ' Mbuki7 is the 194th value read, which is 187 plus its index 7.
            misedana.Mbuki7.Text = SR.ReadLine
            misedana.Mbuki8.Text = SR.ReadLine
            misedana.Mbuki9.Text = SR.ReadLine
            misedana.Mbuki10.Text = SR.ReadLine
            misedana.Mbuki11.Text = SR.ReadLine
            misedana.Mbuki12.Text = SR.ReadLine
            misedana.Mbuki13.Text = SR.ReadLine
            misedana.Mbuki14.Text = SR.ReadLine
            misedana.Mbuki15.Text = SR.ReadLine

            ' Mkati0 starts the second misedana group at the 203rd value. Slot N's Mkati text is
            ' read sixteen values after its Mbuki text.
            misedana.Mkati0.Text = SR.ReadLine
            misedana.Mkati1.Text = SR.ReadLine
            misedana.Mkati2.Text = SR.ReadLine
            misedana.Mkati3.Text = SR.ReadLine
            misedana.Mkati4.Text = SR.ReadLine
            misedana.Mkati5.Text = SR.ReadLine
            misedana.Mkati6.Text = SR.ReadLine
            misedana.Mkati7.Text = SR.ReadLine
            misedana.Mkati8.Text = SR.ReadLine
            misedana.Mkati9.Text = SR.ReadLine
            ' Mkati10 is the 213th value read, which is 203 plus 10.
            misedana.Mkati10.Text = SR.ReadLine
            misedana.Mkati11.Text = SR.ReadLine
            misedana.Mkati12.Text = SR.ReadLine
            misedana.Mkati13.Text = SR.ReadLine
            misedana.Mkati14.Text = SR.ReadLine
            misedana.Mkati15.Text = SR.ReadLine

            ' kou0 is the 219th value read. The kou texts are restored for all sixteen slots
            ' before KouY is known, since KouY appears only near the end of the file.
            kouko1.kou0.Text = SR.ReadLine
            kouko1.kou1.Text = SR.ReadLine
            kouko1.kou2.Text = SR.ReadLine
            kouko1.kou3.Text = SR.ReadLine
            kouko1.kou4.Text = SR.ReadLine
            kouko1.kou5.Text = SR.ReadLine
            kouko1.kou6.Text = SR.ReadLine
            kouko1.kou7.Text = SR.ReadLine
            kouko1.kou8.Text = SR.ReadLine
            kouko1.kou9.Text = SR.ReadLine
            kouko1.kou10.Text = SR.ReadLine
            ' kou11 is the 230th value read, which is 219 plus 11.
            kouko1.kou11.Text = SR.ReadLine
            kouko1.kou12.Text = SR.ReadLine
            kouko1.kou13.Text = SR.ReadLine
            kouko1.kou14.Text = SR.ReadLine
            kouko1.kou15.Text = SR.ReadLine

            ' The so and ko labels share sozaiko1. SozaiY later toggles only the so labels.
            sozaiko1.so0.Text = SR.ReadLine
            ' The so group occupies the 235th to 250th values read, and so1 is the 236th.
            sozaiko1.so1.Text = SR.ReadLine
            sozaiko1.so2.Text = SR.ReadLine
            sozaiko1.so3.Text = SR.ReadLine
            sozaiko1.so4.Text = SR.ReadLine
            sozaiko1.so5.Text = SR.ReadLine
            sozaiko1.so6.Text = SR.ReadLine
            sozaiko1.so7.Text = SR.ReadLine
            sozaiko1.so8.Text = SR.ReadLine
            sozaiko1.so9.Text = SR.ReadLine
            sozaiko1.so10.Text = SR.ReadLine
            ' so11 is the 246th value read, which is 235 plus 11.
            sozaiko1.so11.Text = SR.ReadLine
            sozaiko1.so12.Text = SR.ReadLine
            sozaiko1.so13.Text = SR.ReadLine
            sozaiko1.so14.Text = SR.ReadLine
            sozaiko1.so15.Text = SR.ReadLine

            ' ko0 is the 251st value read and ko15 the 266th. ko15 is the last text read, and from
            ' here on the file holds only XOR-encoded numbers.
            sozaiko1.ko0.Text = SR.ReadLine
            sozaiko1.ko1.Text = SR.ReadLine
            sozaiko1.ko2.Text = SR.ReadLine
            sozaiko1.ko3.Text = SR.ReadLine
            sozaiko1.ko4.Text = SR.ReadLine
            sozaiko1.ko5.Text = SR.ReadLine
            sozaiko1.ko6.Text = SR.ReadLine
            sozaiko1.ko7.Text = SR.ReadLine
            sozaiko1.ko8.Text = SR.ReadLine
            sozaiko1.ko9.Text = SR.ReadLine
            sozaiko1.ko10.Text = SR.ReadLine
            sozaiko1.ko11.Text = SR.ReadLine
            ' ko12 is the 263rd value read, which is 251 plus 12.
            sozaiko1.ko12.Text = SR.ReadLine
            sozaiko1.ko13.Text = SR.ReadLine
            sozaiko1.ko14.Text = SR.ReadLine
            sozaiko1.ko15.Text = SR.ReadLine

            ' Six counts follow. BukiY, KouY, SozaiY and UriY set how many slots of each storage
            ' form are shown by the Select Case blocks below. Wmake and YokouLV are only restored
            ' here.
            Wmake = CLng(SR.ReadLine) Xor &H1C2A
            ' BukiY is the second count read, but the Select blocks below run in the order BukiY,
            ' UriY, KouY, SozaiY. Every count is read before any block runs, so the read order and
            ' the block order do not have to match.
            BukiY = CLng(SR.ReadLine) Xor &H1C2A
            ' KouY is the third count read and drives the kou labels on kouko1. A decoded value of
            ' 1 matches no Case and leaves those labels unchanged.
            KouY = CLng(SR.ReadLine) Xor &H1C2A
            ' A stored 7212 is &H1C2C, which decodes to 6, and the SozaiY block then shows so0
            ' through so5.
            SozaiY = CLng(SR.ReadLine) Xor &H1C2A
            ' UriY is read after SozaiY, yet it drives the shelf block that runs second. A stored
            ' 7226 is &H1C3A, which decodes to 16 and shows every Mbuki slot.
            UriY = CLng(SR.ReadLine) Xor &H1C2A
            ' YokouLV is the sixth and last count of this group. It is assigned here and not read
            ' again anywhere in this form.
            YokouLV = CLng(SR.ReadLine) Xor &H1C2A

            ' These are the last four lines read. Anything after them in the file is ignored.
            Kin = CLng(SR.ReadLine) Xor &H1C2A
            ' Gi, like Kin, Tai and Syun, is decoded and stored but not read by any code in this
            ' form.
            Gi = CLng(SR.ReadLine) Xor &H1C2A
            Tai = CLng(SR.ReadLine) Xor &H1C2A
            ' Syun is the 276th and final value read. ReadLine returns Nothing once the end of the
            ' file is reached, so a shorter file does not supply real data for the last fields.
            Syun = CLng(SR.ReadLine) Xor &H1C2A

            ' Closed as soon as the last line is read. Everything after this works only on values
            ' already in memory.
            SR.Close()

            ' Val reads the leading number from the text just assigned. The clear counter and its
            ' caption Label17 are shown together only when the value is above zero, and both are
            ' hidden otherwise, whatever state main1 had before.
            If Val(main1.clear.Text) > 0 Then
                ' Val stops at the first character it cannot parse, but this text came from a
                ' decoded Long, so it is a plain integer. "5" shows both labels, while "0" or a
                ' negative value such as "-1" hides them.
                main1.Label17.Visible = True
                ' Label17 and clear are switched as a pair, so the caption never appears without
                ' its number or the number without its caption.
                main1.clear.Visible = True
            Else
                main1.Label17.Visible = False
                main1.clear.Visible = False
            End If

            ' This only ever switches god on. A false flag leaves its current Visible state as it
            ' is rather than hiding it. kobit below follows the same rule.
            If godF = True Then
                ' togijyo is another default-instance form. This sets one label on it without
                ' showing the form.
                togijyo.god.Visible = True
            End If

            If kobitF = True Then
                ' saikutu1.kobit is touched only when kobitF is True. A save without the flag
                ' leaves kobit exactly as it was before this load.
                saikutu1.kobit.Visible = True
            End If

            ' A value N shows slots 0 to N-1 and hides the rest. Handled values run from 3 to 16
            ' here, and from 2 to 16 for the other three counts. Any other value, including 0,
            ' matches no Case and leaves every slot's Visible as it already was. Example: BukiY =
            ' 5 shows buki0 to buki4 and hides buki5 to buki15.
            Select Case BukiY
                ' Every Case in this block assigns all sixteen buki labels, so the outcome depends
                ' only on BukiY and not on what an earlier load left. BukiY = 3 shows buki0 to
                ' buki2.
                Case 3
                    bukiko1.buki0.Visible = True
                    bukiko1.buki1.Visible = True
                    bukiko1.buki2.Visible = True
                    ' For BukiY = 3, buki3 is the first hidden slot, and each higher Case moves
                    ' this boundary up by one.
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
                ' Case 4 adds buki3 to the shown set. The other twelve labels are set to hidden
                ' again, even if an earlier load had shown them.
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
                ' In Case 6, buki0 to buki5 are shown and ten labels are hidden. In every Case of
                ' this block, the shown and hidden labels add up to sixteen.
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
                ' BukiY = 8 is the midpoint: buki0 to buki7 are shown and buki8 to buki15 are
                ' hidden.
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
                ' BukiY = 10 shows ten labels and hides buki10 to buki15.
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
                ' BukiY = 13 leaves only the last three labels, buki13 to buki15, hidden.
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
                ' Case 15 hides only buki15, and the next Case is the only one in this block with
                ' no hidden slot.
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
                ' 16 is the upper bound and shows every slot. Larger values match no Case.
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

            ' Same pattern for the shop shelf, starting at 2: UriY = 2 shows only Mbuki0 and
            ' Mbuki1. Only the Mbuki labels are toggled; the Mkati labels keep their own Visible
            ' state.
            Select Case UriY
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
                ' UriY = 3 shows Mbuki0 to Mbuki2. Unlike BukiY, a value of 2 is also handled
                ' here, so the shelf can show fewer slots than the smallest BukiY value this
                ' method handles.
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
                ' UriY = 8 shows the first half of the shelf, Mbuki0 to Mbuki7, and hides the
                ' other eight.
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
                ' UriY = 12 leaves Mbuki12 to Mbuki15 hidden.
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
                ' Case 16 is the only shelf Case with no hidden slot. UriY of 17 or more matches
                ' nothing and leaves the shelf as it was.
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

            ' Ore storage also runs from 2 to 16: KouY = 2 shows kou0 and kou1.
            Select Case KouY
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
                ' Every KouY Case writes all sixteen kou labels. When the new count is smaller
                ' than a previous one, slots that were shown before are hidden again.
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
                ' KouY = 8 shows kou0 to kou7 and hides kou8 to kou15.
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
                ' KouY = 16 shows every kou label. KouY = 0 or 1 falls outside the handled range
                ' and changes none of them.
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

            ' Only the so labels are toggled by SozaiY. The ko labels restored earlier on the same
            ' form are neither shown nor hidden here.
            Select Case SozaiY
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
                ' SozaiY = 3 shows so0 to so2 and hides the thirteen so labels after them.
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
                ' SozaiY = 8 shows so0 to so7 and hides so8 to so15.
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
                ' Case 16 shows all so labels. As in the other three blocks, a value above 16
                ' leaves every so label unchanged.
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

            ' main1 is opened only after every other form's state has been set, so those forms are
            ' already filled when the player moves to them.
            main1.Show()
            ' Set after Show so main1 ends up at the title's screen position. The title is then
            ' hidden, not closed.
            main1.Location = Me.Location
            ' The title stays alive with its timers. Timer was disabled at the start of this
            ' handler, so no new flash begins while main1 is in front.
            Me.Hide()
        Else
            ' Shown only when the file is absent. The title stays open, and a new game can still
            ' be started.
            MsgBox("セーブデータが存在しません。", MsgBoxStyle.OkOnly, "セーブデータなし")
        End If
    End Sub

    ''' <summary>
    ''' Pairs with Loadgame_MouseMove to give the same hover highlight as Newgame, returning to the
    ''' Black form background.
    ''' </summary>
    Private Sub Loadgame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Loadgame.MouseLeave
        ' As with Newgame, the color is fixed to Black rather than restored from a stored value,
        ' so the label returns to Black whatever color it had before the hover.
        Loadgame.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Loadgame_MouseLeave and this handler together re-apply Gray on every pointer movement over
    ''' Loadgame, so both menu labels share the same hover look.
    ''' </summary>
    Private Sub Loadgame_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Loadgame.MouseMove
        Loadgame.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Runs at critical's Interval. No Interval is set for critical, so the Windows Forms default
    ''' of 100 ms applies. One flash is four ticks: White, Yellow, White, then Black.
    ''' </summary>
    Private Sub critical_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles critical.Tick

        ' C chooses this tick's color before the increment below. A value outside 0 to 3 would
        ' match no Case, but the reset at 4 keeps C from ever leaving that range.
        Select Case C
            Case 0
                ' Case 0 is the first tick after critical is armed, so every flash opens on White.
                Me.BackColor = Color.White
            Case 1
                ' Yellow appears exactly once per flash, between the two White ticks.
                Me.BackColor = Color.Yellow
            Case 2
                ' The second White follows Yellow, just before the final tick paints the resting
                ' color.
                Me.BackColor = Color.White
            Case 3
                ' Ends on Black, the form's designed BackColor, so the background is back at rest
                ' between flashes.
                Me.BackColor = Color.Black
        End Select

        ' Incremented after the color is applied, so the tick that paints Black is the one that
        ' brings C to 4.
        C += 1

        ' Reset and self-disable happen together. The next flash starts at White, and only when
        ' Timer re-arms this timer.
        If C = 4 Then
            ' Resetting here, not at the start of the next flash, means C is already 0 whenever
            ' critical is idle.
            C = 0
            ' The timer turns itself off from its own Tick handler, and only Timer_Tick enables it
            ' again for the next flash.
            critical.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fires every 5000 ms while enabled and arms critical for one flash. A flash takes about 400
    ''' ms, well inside the interval, so flashes do not overlap. Enabling a timer that is already
    ''' running changes nothing.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Only Enabled is set here, and C is never touched. A new flash therefore starts from the
        ' value critical_Tick left in C, which is 0 after a completed run.
        critical.Enabled = True
    End Sub

End Class
