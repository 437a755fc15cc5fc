''' <summary>
''' Shows the shop's sale shelf, where each slot i pairs a name label MbukiN and a price label
''' MkatiN with the entries Mise(i) and Nedan(i), for sixteen slots from 0 to 15. Moving the cursor
''' over the form copies both arrays into the labels again. Pressing a name label starts a drag that
''' carries its text, and dropping it on poi empties that slot in both arrays and both labels. The
''' cancel and busou buttons show main1 or bukiko1 at this form's location and then hide this form.
''' </summary>
Public Class misedana

    ''' <summary>
    ''' Set only by the weapon labels' MouseDown handler and read by the discard label's DragDrop,
    ''' so it always holds the last label pressed. Under Mono a drag's drop can arrive after
    ''' DoDragDrop returns, so the drop is matched by the text it carries, not by clearing Btn.
    ''' </summary>
    Private Btn As System.Windows.Forms.Label

    ''' <summary>
    ''' Rewrites every slot on each mouse move, so edits that other code makes to Mise or Nedan show
    ''' up here. A slot is shown only when Mise(i) is neither "" nor "0". Otherwise both labels are
    ''' blanked: if Mise(3) = "0", Mbuki3 and Mkati3 become empty whatever Nedan(3) holds.
    ''' </summary>
    Private Sub misedana_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'カーソルがフォームに入った時の処理

        help.Text = "店の売り棚に並んでいる武器一覧です。名前の右側に表示されているのは販売価格になります。武器を「捨てる」にドラッグアンドドロップすると捨てることができます。"

        '武器表示
        If Mise(0) <> "" AndAlso Mise(0) <> "0" Then
            Mbuki0.Text = Mise(0)
            ' Str puts a leading space before a non-negative number, so Nedan(0) = 1200 appears as
            ' " 1200".
            Mkati0.Text = Str(Nedan(0))
        Else
            Mbuki0.Text = ""
            Mkati0.Text = ""
        End If

        If Mise(1) <> "" AndAlso Mise(1) <> "0" Then
            Mbuki1.Text = Mise(1)
            Mkati1.Text = Str(Nedan(1))
        Else
            Mbuki1.Text = ""
            Mkati1.Text = ""
        End If

        If Mise(2) <> "" AndAlso Mise(2) <> "0" Then
            Mbuki2.Text = Mise(2)
            Mkati2.Text = Str(Nedan(2))
        Else
            Mbuki2.Text = ""
            Mkati2.Text = ""
        End If

        If Mise(3) <> "" AndAlso Mise(3) <> "0" Then
            Mbuki3.Text = Mise(3)
            Mkati3.Text = Str(Nedan(3))
        Else
            Mbuki3.Text = ""
            Mkati3.Text = ""
        End If

        If Mise(4) <> "" AndAlso Mise(4) <> "0" Then
            Mbuki4.Text = Mise(4)
            Mkati4.Text = Str(Nedan(4))
        Else
            Mbuki4.Text = ""
            Mkati4.Text = ""
        End If

        If Mise(5) <> "" AndAlso Mise(5) <> "0" Then
            Mbuki5.Text = Mise(5)
            Mkati5.Text = Str(Nedan(5))
        Else
            Mbuki5.Text = ""
            Mkati5.Text = ""
        End If

        If Mise(6) <> "" AndAlso Mise(6) <> "0" Then
            Mbuki6.Text = Mise(6)
            Mkati6.Text = Str(Nedan(6))
        Else
            Mbuki6.Text = ""
            Mkati6.Text = ""
        End If
        If Mise(7) <> "" AndAlso Mise(7) <> "0" Then
            Mbuki7.Text = Mise(7)
            Mkati7.Text = Str(Nedan(7))
        Else
            Mbuki7.Text = ""
            Mkati7.Text = ""
        End If
        If Mise(8) <> "" AndAlso Mise(8) <> "0" Then
            Mbuki8.Text = Mise(8)
            Mkati8.Text = Str(Nedan(8))
        Else
            Mbuki8.Text = ""
            Mkati8.Text = ""
        End If
        If Mise(9) <> "" AndAlso Mise(9) <> "0" Then
            Mbuki9.Text = Mise(9)
            Mkati9.Text = Str(Nedan(9))
        Else
            Mbuki9.Text = ""
            Mkati9.Text = ""
        End If
        If Mise(10) <> "" AndAlso Mise(10) <> "0" Then
            Mbuki10.Text = Mise(10)
            Mkati10.Text = Str(Nedan(10))
        Else
            Mbuki10.Text = ""
            Mkati10.Text = ""
        End If
        If Mise(11) <> "" AndAlso Mise(11) <> "0" Then
            Mbuki11.Text = Mise(11)
            Mkati11.Text = Str(Nedan(11))
        Else
            Mbuki11.Text = ""
            Mkati11.Text = ""
        End If
        If Mise(12) <> "" AndAlso Mise(12) <> "0" Then
            Mbuki12.Text = Mise(12)
            Mkati12.Text = Str(Nedan(12))
        Else
            Mbuki12.Text = ""
            Mkati12.Text = ""
        End If
        If Mise(13) <> "" AndAlso Mise(13) <> "0" Then
            Mbuki13.Text = Mise(13)
            Mkati13.Text = Str(Nedan(13))
        Else
            Mbuki13.Text = ""
            Mkati13.Text = ""
        End If
        If Mise(14) <> "" AndAlso Mise(14) <> "0" Then
            Mbuki14.Text = Mise(14)
            Mkati14.Text = Str(Nedan(14))
        Else
            Mbuki14.Text = ""
            Mkati14.Text = ""
        End If
        If Mise(15) <> "" AndAlso Mise(15) <> "0" Then
            Mbuki15.Text = Mise(15)
            Mkati15.Text = Str(Nedan(15))
        Else
            Mbuki15.Text = ""
            Mkati15.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Shows main1 first, then gives it this form's Location so it opens where this form stood, and
    ''' only then hides this form.
    ''' </summary>
    Private Sub cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.Click
        'メインメニューへ
        main1.Show()
        main1.Location = Location
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Pairs with cancel_MouseMove, which turns the button Gray on hover; leaving restores Black.
    ''' </summary>
    Private Sub cancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.MouseLeave
        'カーソルがボタンから出た時の処理
        cancel.BackColor = Color.Black
    End Sub

    Private Sub cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cancel.MouseMove
        'カーソルがボタンに入った時の処理
        cancel.BackColor = Color.Gray
        ' Replaces the shelf description in help with this button's hint until the cursor moves
        ' over the form or a label again.
        help.Text = "メインメニューに戻ります。"
    End Sub

    ''' <summary>
    ''' Works like cancel_Click, but the target is bukiko1 instead of main1.
    ''' </summary>
    Private Sub busou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles busou.Click
        '武器倉庫へ
        bukiko1.Show()
        bukiko1.Location = Location
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Besides restoring the colour, refreshes the slots with a weaker test than the form's
    ''' MouseMove. Here only Mise(i) &lt;&gt; "" is checked, so an entry of "0" is shown: Mise(2) =
    ''' "0" with Nedan(2) = 0 gives "0" and " 0". A slot whose Mise is "" is skipped rather than
    ''' blanked, so its labels keep their last text.
    ''' </summary>
    Private Sub busou_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles busou.MouseLeave
        'カーソルがボタンから出た時の処理
        busou.BackColor = Color.Black
        If Mise(0) <> "" Then
            Mbuki0.Text = Mise(0)
            Mkati0.Text = Str(Nedan(0))
        End If

        If Mise(1) <> "" Then
            Mbuki1.Text = Mise(1)
            Mkati1.Text = Str(Nedan(1))
        End If

        If Mise(2) <> "" Then
            Mbuki2.Text = Mise(2)
            Mkati2.Text = Str(Nedan(2))
        End If

        If Mise(3) <> "" Then
            Mbuki3.Text = Mise(3)
            Mkati3.Text = Str(Nedan(3))
        End If

        If Mise(4) <> "" Then
            Mbuki4.Text = Mise(4)
            Mkati4.Text = Str(Nedan(4))
        End If

        If Mise(5) <> "" Then
            Mbuki5.Text = Mise(5)
            Mkati5.Text = Str(Nedan(5))
        End If

        If Mise(6) <> "" Then
            Mbuki6.Text = Mise(6)
            Mkati6.Text = Str(Nedan(6))
        End If

        If Mise(7) <> "" Then
            Mbuki7.Text = Mise(7)
            Mkati7.Text = Str(Nedan(7))
        End If

        If Mise(8) <> "" Then
            Mbuki8.Text = Mise(8)
            Mkati8.Text = Str(Nedan(8))
        End If

        If Mise(9) <> "" Then
            Mbuki9.Text = Mise(9)
            Mkati9.Text = Str(Nedan(9))
        End If

        If Mise(10) <> "" Then
            Mbuki10.Text = Mise(10)
            Mkati10.Text = Str(Nedan(10))
        End If

        If Mise(11) <> "" Then
            Mbuki11.Text = Mise(11)
            Mkati11.Text = Str(Nedan(11))
        End If

        If Mise(12) <> "" Then
            Mbuki12.Text = Mise(12)
            Mkati12.Text = Str(Nedan(12))
        End If

        If Mise(13) <> "" Then
            Mbuki13.Text = Mise(13)
            Mkati13.Text = Str(Nedan(13))
        End If

        If Mise(14) <> "" Then
            Mbuki14.Text = Mise(14)
            Mkati14.Text = Str(Nedan(14))
        End If

        If Mise(15) <> "" Then
            Mbuki15.Text = Mise(15)
            Mkati15.Text = Str(Nedan(15))
        End If
    End Sub

    Private Sub busou_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles busou.MouseMove
        'カーソルがボタンに入った時の処理
        busou.BackColor = Color.Gray
        ' Like cancel's hint, this one stays in help until another MouseMove handler overwrites
        ' it.
        help.Text = "武器倉庫に戻ります。"
    End Sub

    ''' <summary>
    ''' Setting Move here lets a drop be accepted on poi. If the effect stayed None, poi_DragDrop
    ''' would not be raised. Any data format is accepted at this point, and the check happens on
    ''' drop.
    ''' </summary>
    Private Sub poi_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragEnter
        'オブジェクト内にドラッグした時の処理
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Removes a slot only when three conditions hold: a label has been pressed, its text is not
    ''' empty, and the dropped string equals that label's current text. Example: dragging "Sword"
    ''' from Mbuki4 clears Mise(4) and Nedan(4) and blanks Mbuki4 and Mkati4.
    ''' </summary>
    Private Sub poi_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles poi.DragDrop
        'オブジェクト内にドロップされた時の処理
        If Btn IsNot Nothing AndAlso Btn.Text <> "" AndAlso e.Data.GetData(GetType(String)) = Btn.Text Then
            ' Maps the pressed label to its array index by its Name. A label whose Name is not one
            ' of the sixteen listed falls through and nothing is cleared.
            Select Case Btn.Name
                Case "Mbuki0"
                    ' Resetting both arrays, not just the labels, keeps the next MouseMove refresh
                    ' from showing the item again. An empty Mise(i) makes that refresh blank the
                    ' slot.
                    Mise(0) = ""
                    Nedan(0) = 0
                    Mbuki0.Text = ""
                    Mkati0.Text = ""
                Case "Mbuki1"
                    Mise(1) = ""
                    Nedan(1) = 0
                    Mbuki1.Text = ""
                    Mkati1.Text = ""
                Case "Mbuki2"
                    Mise(2) = ""
                    Nedan(2) = 0
                    Mbuki2.Text = ""
                    Mkati2.Text = ""
                Case "Mbuki3"
                    Mise(3) = ""
                    Nedan(3) = 0
                    Mbuki3.Text = ""
                    Mkati3.Text = ""
                Case "Mbuki4"
                    Mise(4) = ""
                    Nedan(4) = 0
                    Mbuki4.Text = ""
                    Mkati4.Text = ""
                Case "Mbuki5"
                    Mise(5) = ""
                    Nedan(5) = 0
                    Mbuki5.Text = ""
                    Mkati5.Text = ""
                Case "Mbuki6"
                    Mise(6) = ""
                    Nedan(6) = 0
                    Mbuki6.Text = ""
                    Mkati6.Text = ""
                Case "Mbuki7"
                    Mise(7) = ""
                    Nedan(7) = 0
                    Mbuki7.Text = ""
                    Mkati7.Text = ""
                Case "Mbuki8"
                    Mise(8) = ""
                    Nedan(8) = 0
                    Mbuki8.Text = ""
                    Mkati8.Text = ""
                Case "Mbuki9"
                    Mise(9) = ""
                    Nedan(9) = 0
                    Mbuki9.Text = ""
                    Mkati9.Text = ""
                Case "Mbuki10"
                    Mise(10) = ""
                    Nedan(10) = 0
                    Mbuki10.Text = ""
                    Mkati10.Text = ""
                Case "Mbuki11"
                    Mise(11) = ""
                    Nedan(11) = 0
                    Mbuki11.Text = ""
                    Mkati11.Text = ""
                Case "Mbuki12"
                    Mise(12) = ""
                    Nedan(12) = 0
                    Mbuki12.Text = ""
                    Mkati12.Text = ""
                Case "Mbuki13"
                    Mise(13) = ""
                    Nedan(13) = 0
                    Mbuki13.Text = ""
                    Mkati13.Text = ""
                Case "Mbuki14"
                    Mise(14) = ""
                    Nedan(14) = 0
                    Mbuki14.Text = ""
                    Mkati14.Text = ""
                Case "Mbuki15"
                    Mise(15) = ""
                    Nedan(15) = 0
                    Mbuki15.Text = ""
                    Mkati15.Text = ""

            End Select

        End If
    End Sub

    ''' <summary>
    ''' One handler serves all sixteen name labels and starts a drag on any button press, even a
    ''' plain click. It runs for empty labels too, carrying "", and poi_DragDrop then rejects that
    ''' drop by its non-empty text check. On Windows, DoDragDrop does not return until the drag
    ''' ends.
    ''' </summary>
    Private Sub Mbuki0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mbuki15.MouseDown, Mbuki14.MouseDown, Mbuki13.MouseDown, Mbuki12.MouseDown, Mbuki11.MouseDown, Mbuki10.MouseDown, Mbuki9.MouseDown, Mbuki8.MouseDown, Mbuki7.MouseDown, Mbuki6.MouseDown, Mbuki5.MouseDown, Mbuki4.MouseDown, Mbuki3.MouseDown, Mbuki2.MouseDown, Mbuki1.MouseDown, Mbuki0.MouseDown
        'ラベルがクリックされたら、そのオブジェクトをBtnに入れる
        Btn = sender
        'クリックされた時の処理
        Btn.DoDragDrop(Btn.Text, DragDropEffects.Move)
    End Sub

    Private Sub Mbuki0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mbuki15.MouseMove, Mbuki14.MouseMove, Mbuki13.MouseMove, Mbuki12.MouseMove, Mbuki11.MouseMove, Mbuki10.MouseMove, Mbuki9.MouseMove, Mbuki8.MouseMove, Mbuki7.MouseMove, Mbuki6.MouseMove, Mbuki5.MouseMove, Mbuki4.MouseMove, Mbuki3.MouseMove, Mbuki2.MouseMove, Mbuki1.MouseMove, Mbuki0.MouseMove
        ' Uses the same help text as the form's MouseMove, so hovering a label shows the shelf
        ' description instead of a button hint.
        help.Text = "店の売り棚に並んでいる武器一覧です。名前の右側に表示されているのは販売価格になります。武器を「捨てる」にドラッグアンドドロップすると捨てることができます。"
    End Sub

    ''' <summary>
    ''' Lets the labels show a Move cursor while something is dragged over them. No DragDrop handler
    ''' for these labels appears in this class, so a drop on a label changes neither array here.
    ''' </summary>
    Private Sub Mbuki0_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Mbuki15.DragEnter, Mbuki14.DragEnter, Mbuki13.DragEnter, Mbuki12.DragEnter, Mbuki11.DragEnter, Mbuki10.DragEnter, Mbuki9.DragEnter, Mbuki8.DragEnter, Mbuki7.DragEnter, Mbuki6.DragEnter, Mbuki5.DragEnter, Mbuki4.DragEnter, Mbuki3.DragEnter, Mbuki2.DragEnter, Mbuki1.DragEnter, Mbuki0.DragEnter
        'オブジェクト内にドラッグした時の処理
        e.Effect = DragDropEffects.Move
    End Sub

End Class
