<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class orosi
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
        Me.SList = New System.Windows.Forms.ListBox()
        Me.label = New System.Windows.Forms.Label()
        Me.KList = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Sne = New System.Windows.Forms.Label()
        Me.Sbuy = New System.Windows.Forms.Label()
        Me.Kbuy = New System.Windows.Forms.Label()
        Me.Kne = New System.Windows.Forms.Label()
        Me.cancel = New System.Windows.Forms.Label()
        Me.Ssikin = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.help.TabIndex = 12
        Me.help.TabStop = False
        '
        'SList
        '
        Me.SList.BackColor = System.Drawing.Color.Black
        Me.SList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SList.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SList.ForeColor = System.Drawing.Color.White
        Me.SList.FormattingEnabled = True
        Me.SList.ItemHeight = 21
        Me.SList.Items.AddRange(New Object() {"鉄くず", "重量石", "軽石", "ダイヤ", "飛翔石"})
        Me.SList.Location = New System.Drawing.Point(70, 87)
        Me.SList.Name = "SList"
        Me.SList.Size = New System.Drawing.Size(170, 107)
        Me.SList.TabIndex = 13
        '
        'label
        '
        Me.label.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label.ForeColor = System.Drawing.Color.White
        Me.label.Location = New System.Drawing.Point(70, 39)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(170, 23)
        Me.label.TabIndex = 14
        Me.label.Text = "商品リスト"
        Me.label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KList
        '
        Me.KList.BackColor = System.Drawing.Color.Black
        Me.KList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KList.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KList.ForeColor = System.Drawing.Color.White
        Me.KList.FormattingEnabled = True
        Me.KList.ItemHeight = 21
        Me.KList.Items.AddRange(New Object() {"鉄鉱石", "鋼鉄石", "ミスリル", "オリハルコン"})
        Me.KList.Location = New System.Drawing.Point(70, 218)
        Me.KList.Name = "KList"
        Me.KList.Size = New System.Drawing.Size(170, 128)
        Me.KList.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(313, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "10個"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sne
        '
        Me.Sne.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sne.ForeColor = System.Drawing.Color.White
        Me.Sne.Location = New System.Drawing.Point(396, 127)
        Me.Sne.Name = "Sne"
        Me.Sne.Size = New System.Drawing.Size(92, 23)
        Me.Sne.TabIndex = 17
        Me.Sne.Text = "0"
        Me.Sne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sbuy
        '
        Me.Sbuy.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sbuy.ForeColor = System.Drawing.Color.White
        Me.Sbuy.Location = New System.Drawing.Point(509, 127)
        Me.Sbuy.Name = "Sbuy"
        Me.Sbuy.Size = New System.Drawing.Size(270, 23)
        Me.Sbuy.TabIndex = 18
        Me.Sbuy.Text = "素材を買う"
        Me.Sbuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kbuy
        '
        Me.Kbuy.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kbuy.ForeColor = System.Drawing.Color.White
        Me.Kbuy.Location = New System.Drawing.Point(509, 255)
        Me.Kbuy.Name = "Kbuy"
        Me.Kbuy.Size = New System.Drawing.Size(270, 23)
        Me.Kbuy.TabIndex = 20
        Me.Kbuy.Text = "鉱石を買う"
        Me.Kbuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kne
        '
        Me.Kne.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kne.ForeColor = System.Drawing.Color.White
        Me.Kne.Location = New System.Drawing.Point(396, 255)
        Me.Kne.Name = "Kne"
        Me.Kne.Size = New System.Drawing.Size(92, 23)
        Me.Kne.TabIndex = 19
        Me.Kne.Text = "0"
        Me.Kne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.ForeColor = System.Drawing.Color.White
        Me.cancel.Location = New System.Drawing.Point(509, 360)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 50
        Me.cancel.Text = "メインメニューに戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ssikin
        '
        Me.Ssikin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ssikin.Location = New System.Drawing.Point(129, 360)
        Me.Ssikin.Name = "Ssikin"
        Me.Ssikin.Size = New System.Drawing.Size(270, 23)
        Me.Ssikin.TabIndex = 134
        Me.Ssikin.Text = "-20000"
        Me.Ssikin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(66, 360)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 23)
        Me.Label12.TabIndex = 133
        Me.Label12.Text = "資金"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'orosi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Ssikin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.Kbuy)
        Me.Controls.Add(Me.Kne)
        Me.Controls.Add(Me.Sbuy)
        Me.Controls.Add(Me.Sne)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.KList)
        Me.Controls.Add(Me.label)
        Me.Controls.Add(Me.SList)
        Me.Controls.Add(Me.help)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "orosi"
        Me.Text = "卸問屋"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents SList As System.Windows.Forms.ListBox
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents KList As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Sne As System.Windows.Forms.Label
    Friend WithEvents Sbuy As System.Windows.Forms.Label
    Friend WithEvents Kbuy As System.Windows.Forms.Label
    Friend WithEvents Kne As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents Ssikin As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
