''' <summary>
''' Setup form for the hero's name: hovering shows guidance in help, and ok hands a non-empty name
''' to main1, opens it at this form's position and hides this form.
''' </summary>
Public Class settei

    Private Sub settei_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        help.Text = "左上のテキストボックスに主人公の名前を設定してください。設定が終わったら、右下の「ゲーム開始」をクリックしてゲームを始めます。"
    End Sub

    Private Sub ok_Click(sender As Object, e As EventArgs) Handles ok.Click
        ' Only an exactly empty string is rejected, so a name of just spaces still starts the
        ' game.
        If namaeText.Text = "" Then
            MsgBox("名前が入力されていません。", , "設定不完全")
        Else
            main1.namae.Text = namaeText.Text
            main1.Show()
            main1.Location = Location
            Me.Hide()
        End If
    End Sub

    Private Sub ok_MouseLeave(sender As Object, e As EventArgs) Handles ok.MouseLeave
        ok.BackColor = Color.Black
    End Sub

    Private Sub ok_MouseMove(sender As Object, e As MouseEventArgs) Handles ok.MouseMove
        ok.BackColor = Color.Gray
        help.Text = "名前を設定したら、ここをクリックしてゲームを開始します。"
    End Sub

End Class
