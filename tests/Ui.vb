Imports System.Reflection

''' <summary>
''' Drives the program's own forms as a player would: the default instances of My.Forms, and the
''' events a click, a hover or a drop raises. MsgBox is modal, so Answer closes it from a timer.
''' </summary>
Module Ui
    ReadOnly Property Fm As 至高の一振り.My.MyProject.MyForms
        Get
            Return 至高の一振り.My.MyProject.Forms
        End Get
    End Property

    Private Sub Raise(c As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Sub Hover(c As Control)
        Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
    End Sub

    ''' <summary>Hovers the source (which picks it, as the forms' Btn does) and drops it on the target.</summary>
    Sub Drag(source As Control, target As Control)
        Hover(source)
        Drop(target, source.Text)
    End Sub

    ''' <summary>Drops text on a control, as a drag from another program does; Nothing drops no data, as a click does under Mono.</summary>
    Sub Drop(target As Control, text As String)
        Raise(target, "OnDragDrop", New DragEventArgs(If(text Is Nothing, Nothing, New DataObject(text)), 0, 1, 1, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    ''' <summary>
    ''' Sets a form's private field as its MouseDown does before the drag starts; the system drag
    ''' loop waits for a real mouse release, so tests do not enter it.
    ''' </summary>
    Sub Hold(f As Form, field As String, c As Control)
        f.GetType().GetField(field, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, c)
    End Sub

    ''' <summary>Runs a, answers the first message box it opens with the given button, and returns that box's caption.</summary>
    Function Answer(a As Action, Optional button As DialogResult = DialogResult.OK) As String
        Dim caption As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       caption = f.Text
                                       f.DialogResult = button
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        a()
        t.Dispose()
        Return caption
    End Function

    ''' <summary>A fresh game: every form instance disposed and the shared state as the module declares it.</summary>
    Sub NewGame()
        For Each p In GetType(至高の一振り.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(Fm, Nothing)
        Next
        Kin = 100 : Gi = 100 : Tai = 100 : Syun = 100
        Buki = New Weapon(15) {} : Mise = New String(15) {} : Nedan = New Long(15) {}
        YokouLV = 1 : BukiY = 3 : KouY = 2 : SozaiY = 2 : UriY = 2 : Module1.Action = 0 : SSub = 0
        kobitF = False : godF = False
        StoneSet(Kouseki) : SubStoneSet(Sozai)
        Fm.main1.namae.Text = "テスト"
    End Sub
End Module
