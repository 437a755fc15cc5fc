<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class siki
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
        Me.help = New System.Windows.Forms.TextBox()
        Me.Ssikin = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SList = New System.Windows.Forms.ListBox()
        Me.begin = New System.Windows.Forms.Label()
        Me.ST = New System.Windows.Forms.Label()
        Me.EX = New System.Windows.Forms.Label()
        Me.WRX = New System.Windows.Forms.Label()
        Me.SW = New System.Windows.Forms.Label()
        Me.SWAP = New System.Windows.Forms.Label()
        Me.Sbukisyu = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.STaikyu = New System.Windows.Forms.Label()
        Me.Sbuy = New System.Windows.Forms.Label()
        Me.cancel = New System.Windows.Forms.Label()
        Me.kakaku = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.help.TabIndex = 13
        Me.help.TabStop = False
        '
        'Ssikin
        '
        Me.Ssikin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ssikin.Location = New System.Drawing.Point(75, 373)
        Me.Ssikin.Name = "Ssikin"
        Me.Ssikin.Size = New System.Drawing.Size(270, 23)
        Me.Ssikin.TabIndex = 134
        Me.Ssikin.Text = "-20000"
        Me.Ssikin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 373)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 23)
        Me.Label12.TabIndex = 133
        Me.Label12.Text = "資金"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SList
        '
        Me.SList.BackColor = System.Drawing.Color.Black
        Me.SList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SList.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SList.ForeColor = System.Drawing.Color.White
        Me.SList.FormattingEnabled = True
        Me.SList.ItemHeight = 21
        Me.SList.Items.AddRange(New Object() {"朧月", "霞", "陽炎", "蜃気桜", "椿", "紅梅", "躑躅", "柳", "菫", "土筆"})
        Me.SList.Location = New System.Drawing.Point(16, 83)
        Me.SList.Name = "SList"
        Me.SList.Size = New System.Drawing.Size(236, 212)
        Me.SList.TabIndex = 135
        '
        'begin
        '
        Me.begin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.begin.ForeColor = System.Drawing.Color.White
        Me.begin.Location = New System.Drawing.Point(636, 52)
        Me.begin.Name = "begin"
        Me.begin.Size = New System.Drawing.Size(143, 23)
        Me.begin.TabIndex = 136
        Me.begin.Text = "ビギナー"
        Me.begin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ST
        '
        Me.ST.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ST.ForeColor = System.Drawing.Color.White
        Me.ST.Location = New System.Drawing.Point(637, 125)
        Me.ST.Name = "ST"
        Me.ST.Size = New System.Drawing.Size(143, 23)
        Me.ST.TabIndex = 137
        Me.ST.Text = "スタンダード"
        Me.ST.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EX
        '
        Me.EX.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EX.ForeColor = System.Drawing.Color.White
        Me.EX.Location = New System.Drawing.Point(636, 198)
        Me.EX.Name = "EX"
        Me.EX.Size = New System.Drawing.Size(143, 23)
        Me.EX.TabIndex = 138
        Me.EX.Text = "エキスパート"
        Me.EX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WRX
        '
        Me.WRX.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WRX.ForeColor = System.Drawing.Color.White
        Me.WRX.Location = New System.Drawing.Point(636, 271)
        Me.WRX.Name = "WRX"
        Me.WRX.Size = New System.Drawing.Size(143, 23)
        Me.WRX.TabIndex = 139
        Me.WRX.Text = "ワークス"
        Me.WRX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SW
        '
        Me.SW.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SW.ForeColor = System.Drawing.Color.White
        Me.SW.Location = New System.Drawing.Point(443, 124)
        Me.SW.Name = "SW"
        Me.SW.Size = New System.Drawing.Size(133, 23)
        Me.SW.TabIndex = 145
        Me.SW.Text = "0.0"
        Me.SW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SWAP
        '
        Me.SWAP.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SWAP.ForeColor = System.Drawing.Color.White
        Me.SWAP.Location = New System.Drawing.Point(443, 88)
        Me.SWAP.Name = "SWAP"
        Me.SWAP.Size = New System.Drawing.Size(133, 23)
        Me.SWAP.TabIndex = 144
        Me.SWAP.Text = "0"
        Me.SWAP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sbukisyu
        '
        Me.Sbukisyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sbukisyu.ForeColor = System.Drawing.Color.White
        Me.Sbukisyu.Location = New System.Drawing.Point(443, 52)
        Me.Sbukisyu.Name = "Sbukisyu"
        Me.Sbukisyu.Size = New System.Drawing.Size(133, 23)
        Me.Sbukisyu.TabIndex = 143
        Me.Sbukisyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(339, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 23)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "重量"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(339, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 23)
        Me.Label4.TabIndex = 141
        Me.Label4.Text = "攻撃力"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(339, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 23)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "武器種"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(339, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 23)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "耐久"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STaikyu
        '
        Me.STaikyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.STaikyu.ForeColor = System.Drawing.Color.White
        Me.STaikyu.Location = New System.Drawing.Point(443, 160)
        Me.STaikyu.Name = "STaikyu"
        Me.STaikyu.Size = New System.Drawing.Size(133, 23)
        Me.STaikyu.TabIndex = 147
        Me.STaikyu.Text = "0"
        Me.STaikyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sbuy
        '
        Me.Sbuy.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sbuy.ForeColor = System.Drawing.Color.White
        Me.Sbuy.Location = New System.Drawing.Point(339, 272)
        Me.Sbuy.Name = "Sbuy"
        Me.Sbuy.Size = New System.Drawing.Size(237, 23)
        Me.Sbuy.TabIndex = 148
        Me.Sbuy.Text = "購入する"
        Me.Sbuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.Location = New System.Drawing.Point(509, 373)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 149
        Me.cancel.Text = "闘技場に戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kakaku
        '
        Me.kakaku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kakaku.ForeColor = System.Drawing.Color.White
        Me.kakaku.Location = New System.Drawing.Point(443, 198)
        Me.kakaku.Name = "kakaku"
        Me.kakaku.Size = New System.Drawing.Size(133, 23)
        Me.kakaku.TabIndex = 151
        Me.kakaku.Text = "0"
        Me.kakaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(339, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 23)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "価格"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.kakaku)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.Sbuy)
        Me.Controls.Add(Me.STaikyu)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SW)
        Me.Controls.Add(Me.SWAP)
        Me.Controls.Add(Me.Sbukisyu)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.WRX)
        Me.Controls.Add(Me.EX)
        Me.Controls.Add(Me.ST)
        Me.Controls.Add(Me.begin)
        Me.Controls.Add(Me.SList)
        Me.Controls.Add(Me.Ssikin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.help)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "siki"
        Me.Text = "鍛冶工房　四季折々"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Ssikin As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SList As System.Windows.Forms.ListBox
    Friend WithEvents begin As System.Windows.Forms.Label
    Friend WithEvents ST As System.Windows.Forms.Label
    Friend WithEvents EX As System.Windows.Forms.Label
    Friend WithEvents WRX As System.Windows.Forms.Label
    Friend WithEvents SW As System.Windows.Forms.Label
    Friend WithEvents SWAP As System.Windows.Forms.Label
    Friend WithEvents Sbukisyu As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents STaikyu As System.Windows.Forms.Label
    Friend WithEvents Sbuy As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents kakaku As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
