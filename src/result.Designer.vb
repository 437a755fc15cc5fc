<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class result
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ok = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.syokin = New System.Windows.Forms.Label()
        Me.iji = New System.Windows.Forms.Label()
        Me.tiryo = New System.Windows.Forms.Label()
        Me.seikatu = New System.Windows.Forms.Label()
        Me.hanbai = New System.Windows.Forms.Label()
        Me.get1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Rnen = New System.Windows.Forms.Label()
        Me.Rtuki = New System.Windows.Forms.Label()
        Me.Rsyu = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Rtimeido = New System.Windows.Forms.Label()
        Me.Rsikin = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.sa = New System.Windows.Forms.Label()
        Me.tisa = New System.Windows.Forms.Label()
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
        Me.help.TabIndex = 10
        Me.help.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(635, 388)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 5)
        Me.Label10.TabIndex = 88
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(635, 325)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 5)
        Me.Label16.TabIndex = 87
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(772, 330)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(5, 63)
        Me.Label17.TabIndex = 86
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(635, 325)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 63)
        Me.Label18.TabIndex = 85
        '
        'ok
        '
        Me.ok.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ok.ForeColor = System.Drawing.Color.White
        Me.ok.Location = New System.Drawing.Point(646, 347)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(122, 23)
        Me.ok.TabIndex = 84
        Me.ok.Text = "確認終了"
        Me.ok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(29, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 23)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "闘技場賞金"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(29, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 23)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "武器販売収入"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(29, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 23)
        Me.Label3.TabIndex = 91
        Me.Label3.Text = "入手物"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(29, 253)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 23)
        Me.Label4.TabIndex = 92
        Me.Label4.Text = "施設維持費"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(29, 298)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 23)
        Me.Label5.TabIndex = 93
        Me.Label5.Text = "治療費"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(29, 343)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 23)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "生活費"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'syokin
        '
        Me.syokin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.syokin.ForeColor = System.Drawing.Color.White
        Me.syokin.Location = New System.Drawing.Point(184, 73)
        Me.syokin.Name = "syokin"
        Me.syokin.Size = New System.Drawing.Size(149, 23)
        Me.syokin.TabIndex = 95
        Me.syokin.Text = "0"
        Me.syokin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'iji
        '
        Me.iji.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.iji.ForeColor = System.Drawing.Color.White
        Me.iji.Location = New System.Drawing.Point(184, 253)
        Me.iji.Name = "iji"
        Me.iji.Size = New System.Drawing.Size(149, 23)
        Me.iji.TabIndex = 96
        Me.iji.Text = "0"
        Me.iji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tiryo
        '
        Me.tiryo.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tiryo.ForeColor = System.Drawing.Color.White
        Me.tiryo.Location = New System.Drawing.Point(184, 298)
        Me.tiryo.Name = "tiryo"
        Me.tiryo.Size = New System.Drawing.Size(149, 23)
        Me.tiryo.TabIndex = 97
        Me.tiryo.Text = "0"
        Me.tiryo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'seikatu
        '
        Me.seikatu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.seikatu.ForeColor = System.Drawing.Color.White
        Me.seikatu.Location = New System.Drawing.Point(184, 343)
        Me.seikatu.Name = "seikatu"
        Me.seikatu.Size = New System.Drawing.Size(149, 23)
        Me.seikatu.TabIndex = 98
        Me.seikatu.Text = "200"
        Me.seikatu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hanbai
        '
        Me.hanbai.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hanbai.ForeColor = System.Drawing.Color.White
        Me.hanbai.Location = New System.Drawing.Point(184, 118)
        Me.hanbai.Name = "hanbai"
        Me.hanbai.Size = New System.Drawing.Size(149, 23)
        Me.hanbai.TabIndex = 99
        Me.hanbai.Text = "0"
        Me.hanbai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'get1
        '
        Me.get1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.get1.ForeColor = System.Drawing.Color.White
        Me.get1.Location = New System.Drawing.Point(184, 163)
        Me.get1.Name = "get1"
        Me.get1.Size = New System.Drawing.Size(252, 23)
        Me.get1.TabIndex = 100
        Me.get1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(29, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 23)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "収入"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(29, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(149, 23)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "支出"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rnen
        '
        Me.Rnen.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rnen.Location = New System.Drawing.Point(339, 28)
        Me.Rnen.Name = "Rnen"
        Me.Rnen.Size = New System.Drawing.Size(223, 23)
        Me.Rnen.TabIndex = 110
        Me.Rnen.Text = "1"
        Me.Rnen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rtuki
        '
        Me.Rtuki.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rtuki.Location = New System.Drawing.Point(601, 28)
        Me.Rtuki.Name = "Rtuki"
        Me.Rtuki.Size = New System.Drawing.Size(40, 23)
        Me.Rtuki.TabIndex = 109
        Me.Rtuki.Text = "1"
        Me.Rtuki.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rsyu
        '
        Me.Rsyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rsyu.Location = New System.Drawing.Point(667, 28)
        Me.Rsyu.Name = "Rsyu"
        Me.Rsyu.Size = New System.Drawing.Size(35, 23)
        Me.Rsyu.TabIndex = 108
        Me.Rsyu.Text = "1"
        Me.Rsyu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(698, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 23)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "週目"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(647, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 23)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "月"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(568, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 23)
        Me.Label13.TabIndex = 105
        Me.Label13.Text = "年"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rtimeido
        '
        Me.Rtimeido.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rtimeido.Location = New System.Drawing.Point(514, 298)
        Me.Rtimeido.Name = "Rtimeido"
        Me.Rtimeido.Size = New System.Drawing.Size(44, 23)
        Me.Rtimeido.TabIndex = 114
        Me.Rtimeido.Text = "0"
        Me.Rtimeido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rsikin
        '
        Me.Rsikin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rsikin.Location = New System.Drawing.Point(494, 208)
        Me.Rsikin.Name = "Rsikin"
        Me.Rsikin.Size = New System.Drawing.Size(270, 23)
        Me.Rsikin.TabIndex = 113
        Me.Rsikin.Text = "-20000"
        Me.Rsikin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(431, 298)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 23)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "知名度"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(431, 208)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 23)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "資金"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sa
        '
        Me.sa.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sa.Location = New System.Drawing.Point(494, 253)
        Me.sa.Name = "sa"
        Me.sa.Size = New System.Drawing.Size(270, 23)
        Me.sa.TabIndex = 115
        Me.sa.Text = "0"
        Me.sa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tisa
        '
        Me.tisa.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tisa.Location = New System.Drawing.Point(514, 343)
        Me.tisa.Name = "tisa"
        Me.tisa.Size = New System.Drawing.Size(69, 23)
        Me.tisa.TabIndex = 116
        Me.tisa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'result
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.tisa)
        Me.Controls.Add(Me.sa)
        Me.Controls.Add(Me.Rtimeido)
        Me.Controls.Add(Me.Rsikin)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Rnen)
        Me.Controls.Add(Me.Rtuki)
        Me.Controls.Add(Me.Rsyu)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.get1)
        Me.Controls.Add(Me.hanbai)
        Me.Controls.Add(Me.seikatu)
        Me.Controls.Add(Me.tiryo)
        Me.Controls.Add(Me.iji)
        Me.Controls.Add(Me.syokin)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.help)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "result"
        Me.Text = "週末報告"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ok As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents syokin As System.Windows.Forms.Label
    Friend WithEvents iji As System.Windows.Forms.Label
    Friend WithEvents tiryo As System.Windows.Forms.Label
    Friend WithEvents seikatu As System.Windows.Forms.Label
    Friend WithEvents hanbai As System.Windows.Forms.Label
    Friend WithEvents get1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Rnen As System.Windows.Forms.Label
    Friend WithEvents Rtuki As System.Windows.Forms.Label
    Friend WithEvents Rsyu As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Rtimeido As System.Windows.Forms.Label
    Friend WithEvents Rsikin As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents sa As System.Windows.Forms.Label
    Friend WithEvents tisa As System.Windows.Forms.Label
End Class
