<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class soko1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.help = New System.Windows.Forms.TextBox
        Me.bukiko = New System.Windows.Forms.Label
        Me.kouko = New System.Windows.Forms.Label
        Me.sozaiko = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cancel = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.buyou = New System.Windows.Forms.Label
        Me.kouyou = New System.Windows.Forms.Label
        Me.soyou = New System.Windows.Forms.Label
        Me.SuspendLayout()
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
        Me.help.TabIndex = 9
        Me.help.TabStop = False
        '
        'bukiko
        '
        Me.bukiko.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukiko.ForeColor = System.Drawing.Color.White
        Me.bukiko.Location = New System.Drawing.Point(71, 73)
        Me.bukiko.Name = "bukiko"
        Me.bukiko.Size = New System.Drawing.Size(270, 23)
        Me.bukiko.TabIndex = 38
        Me.bukiko.Text = "武器倉庫"
        Me.bukiko.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kouko
        '
        Me.kouko.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kouko.ForeColor = System.Drawing.Color.White
        Me.kouko.Location = New System.Drawing.Point(71, 124)
        Me.kouko.Name = "kouko"
        Me.kouko.Size = New System.Drawing.Size(270, 23)
        Me.kouko.TabIndex = 39
        Me.kouko.Text = "鉱石倉庫"
        Me.kouko.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sozaiko
        '
        Me.sozaiko.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sozaiko.ForeColor = System.Drawing.Color.White
        Me.sozaiko.Location = New System.Drawing.Point(71, 175)
        Me.sozaiko.Name = "sozaiko"
        Me.sozaiko.Size = New System.Drawing.Size(270, 23)
        Me.sozaiko.TabIndex = 40
        Me.sozaiko.Text = "素材倉庫"
        Me.sozaiko.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(40, 277)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(330, 5)
        Me.Label4.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(40, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(330, 5)
        Me.Label5.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(365, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(5, 239)
        Me.Label6.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(40, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(5, 239)
        Me.Label7.TabIndex = 41
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.ForeColor = System.Drawing.Color.White
        Me.cancel.Location = New System.Drawing.Point(71, 226)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 45
        Me.cancel.Text = "戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(458, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(192, 23)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "武器倉庫最大容量"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(458, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 23)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "鉱石倉庫最大容量"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(458, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(192, 23)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "素材倉庫最大容量"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buyou
        '
        Me.buyou.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buyou.ForeColor = System.Drawing.Color.White
        Me.buyou.Location = New System.Drawing.Point(656, 73)
        Me.buyou.Name = "buyou"
        Me.buyou.Size = New System.Drawing.Size(45, 23)
        Me.buyou.TabIndex = 49
        Me.buyou.Text = "0"
        Me.buyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kouyou
        '
        Me.kouyou.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kouyou.ForeColor = System.Drawing.Color.White
        Me.kouyou.Location = New System.Drawing.Point(656, 124)
        Me.kouyou.Name = "kouyou"
        Me.kouyou.Size = New System.Drawing.Size(45, 23)
        Me.kouyou.TabIndex = 52
        Me.kouyou.Text = "0"
        Me.kouyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'soyou
        '
        Me.soyou.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.soyou.ForeColor = System.Drawing.Color.White
        Me.soyou.Location = New System.Drawing.Point(656, 175)
        Me.soyou.Name = "soyou"
        Me.soyou.Size = New System.Drawing.Size(45, 23)
        Me.soyou.TabIndex = 55
        Me.soyou.Text = "0"
        Me.soyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'soko1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.soyou)
        Me.Controls.Add(Me.kouyou)
        Me.Controls.Add(Me.buyou)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.sozaiko)
        Me.Controls.Add(Me.kouko)
        Me.Controls.Add(Me.bukiko)
        Me.Controls.Add(Me.help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "soko1"
        Me.Text = "倉庫"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents bukiko As System.Windows.Forms.Label
    Friend WithEvents kouko As System.Windows.Forms.Label
    Friend WithEvents sozaiko As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents buyou As System.Windows.Forms.Label
    Friend WithEvents kouyou As System.Windows.Forms.Label
    Friend WithEvents soyou As System.Windows.Forms.Label
End Class
