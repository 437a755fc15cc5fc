<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class togijyo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cancel = New System.Windows.Forms.Label
        Me.sikik = New System.Windows.Forms.Label
        Me.god = New System.Windows.Forms.Label
        Me.sp = New System.Windows.Forms.Label
        Me.master = New System.Windows.Forms.Label
        Me.pro = New System.Windows.Forms.Label
        Me.regyura = New System.Windows.Forms.Label
        Me.bigin = New System.Windows.Forms.Label
        Me.rookie = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tobiiri = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.Location = New System.Drawing.Point(434, 277)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 63
        Me.cancel.Text = "メインメニューに戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sikik
        '
        Me.sikik.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sikik.Location = New System.Drawing.Point(434, 235)
        Me.sikik.Name = "sikik"
        Me.sikik.Size = New System.Drawing.Size(270, 23)
        Me.sikik.TabIndex = 62
        Me.sikik.Text = "鍛冶工房　四季折々"
        Me.sikik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'god
        '
        Me.god.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.god.Location = New System.Drawing.Point(434, 193)
        Me.god.Name = "god"
        Me.god.Size = New System.Drawing.Size(270, 23)
        Me.god.TabIndex = 61
        Me.god.Text = "ゴッドクラス"
        Me.god.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.god.Visible = False
        '
        'sp
        '
        Me.sp.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sp.Location = New System.Drawing.Point(434, 151)
        Me.sp.Name = "sp"
        Me.sp.Size = New System.Drawing.Size(270, 23)
        Me.sp.TabIndex = 60
        Me.sp.Text = "スペシャルクラス"
        Me.sp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'master
        '
        Me.master.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.master.Location = New System.Drawing.Point(434, 109)
        Me.master.Name = "master"
        Me.master.Size = New System.Drawing.Size(270, 23)
        Me.master.TabIndex = 59
        Me.master.Text = "マスタークラス"
        Me.master.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pro
        '
        Me.pro.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pro.Location = New System.Drawing.Point(97, 277)
        Me.pro.Name = "pro"
        Me.pro.Size = New System.Drawing.Size(270, 23)
        Me.pro.TabIndex = 58
        Me.pro.Text = "プロクラス"
        Me.pro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'regyura
        '
        Me.regyura.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.regyura.Location = New System.Drawing.Point(97, 235)
        Me.regyura.Name = "regyura"
        Me.regyura.Size = New System.Drawing.Size(270, 23)
        Me.regyura.TabIndex = 57
        Me.regyura.Text = "レギュラークラス"
        Me.regyura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bigin
        '
        Me.bigin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bigin.Location = New System.Drawing.Point(97, 193)
        Me.bigin.Name = "bigin"
        Me.bigin.Size = New System.Drawing.Size(270, 23)
        Me.bigin.TabIndex = 56
        Me.bigin.Text = "ビギナークラス"
        Me.bigin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rookie
        '
        Me.rookie.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rookie.Location = New System.Drawing.Point(97, 151)
        Me.rookie.Name = "rookie"
        Me.rookie.Size = New System.Drawing.Size(270, 23)
        Me.rookie.TabIndex = 55
        Me.rookie.Text = "ルーキークラス"
        Me.rookie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(67, 321)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(660, 5)
        Me.Label4.TabIndex = 54
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(67, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(660, 5)
        Me.Label3.TabIndex = 53
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(722, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(5, 243)
        Me.Label2.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(67, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(5, 243)
        Me.Label1.TabIndex = 51
        '
        'tobiiri
        '
        Me.tobiiri.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tobiiri.Location = New System.Drawing.Point(97, 109)
        Me.tobiiri.Name = "tobiiri"
        Me.tobiiri.Size = New System.Drawing.Size(270, 23)
        Me.tobiiri.TabIndex = 50
        Me.tobiiri.Text = "飛び入り参加"
        Me.tobiiri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Cursor = System.Windows.Forms.Cursors.Default
        Me.help.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(13, 411)
        Me.help.Margin = New System.Windows.Forms.Padding(4)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(766, 142)
        Me.help.TabIndex = 64
        Me.help.TabStop = False
        '
        'togijyo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.sikik)
        Me.Controls.Add(Me.god)
        Me.Controls.Add(Me.sp)
        Me.Controls.Add(Me.master)
        Me.Controls.Add(Me.pro)
        Me.Controls.Add(Me.regyura)
        Me.Controls.Add(Me.bigin)
        Me.Controls.Add(Me.rookie)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tobiiri)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "togijyo"
        Me.Text = "闘技場"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents sikik As System.Windows.Forms.Label
    Friend WithEvents god As System.Windows.Forms.Label
    Friend WithEvents sp As System.Windows.Forms.Label
    Friend WithEvents master As System.Windows.Forms.Label
    Friend WithEvents pro As System.Windows.Forms.Label
    Friend WithEvents regyura As System.Windows.Forms.Label
    Friend WithEvents bigin As System.Windows.Forms.Label
    Friend WithEvents rookie As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tobiiri As System.Windows.Forms.Label
    Friend WithEvents help As TextBox
End Class
