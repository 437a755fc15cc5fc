Partial Class main1

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.help = New System.Windows.Forms.TextBox
        Me.saikutu = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tougijyo = New System.Windows.Forms.Label
        Me.kajiba = New System.Windows.Forms.Label
        Me.soko = New System.Windows.Forms.Label
        Me.sisetu = New System.Windows.Forms.Label
        Me.uridana = New System.Windows.Forms.Label
        Me.orosik = New System.Windows.Forms.Label
        Me.save = New System.Windows.Forms.Label
        Me.rodo = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.namae = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.kinryoku = New System.Windows.Forms.Label
        Me.gijyutu = New System.Windows.Forms.Label
        Me.tairyoku = New System.Windows.Forms.Label
        Me.syunbin = New System.Windows.Forms.Label
        Me.sikin = New System.Windows.Forms.Label
        Me.timeido = New System.Windows.Forms.Label
        Me.syu = New System.Windows.Forms.Label
        Me.tuki = New System.Windows.Forms.Label
        Me.nen = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.clear = New System.Windows.Forms.Label
        Me.neru = New System.Windows.Forms.Label
        Me.bukisu = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.ijihi = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Cursor = System.Windows.Forms.Cursors.Default
        Me.help.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(26, 388)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(328, 166)
        Me.help.TabIndex = 0
        '
        'saikutu
        '
        Me.saikutu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.saikutu.Location = New System.Drawing.Point(63, 60)
        Me.saikutu.Name = "saikutu"
        Me.saikutu.Size = New System.Drawing.Size(98, 23)
        Me.saikutu.TabIndex = 1
        Me.saikutu.Text = "鉱石採掘"
        Me.saikutu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(24, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(5, 339)
        Me.Label1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(349, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(5, 339)
        Me.Label2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(24, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(330, 5)
        Me.Label3.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(24, 357)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(330, 5)
        Me.Label4.TabIndex = 5
        '
        'tougijyo
        '
        Me.tougijyo.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tougijyo.Location = New System.Drawing.Point(216, 60)
        Me.tougijyo.Name = "tougijyo"
        Me.tougijyo.Size = New System.Drawing.Size(98, 23)
        Me.tougijyo.TabIndex = 6
        Me.tougijyo.Text = "闘技場"
        Me.tougijyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kajiba
        '
        Me.kajiba.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kajiba.Location = New System.Drawing.Point(63, 122)
        Me.kajiba.Name = "kajiba"
        Me.kajiba.Size = New System.Drawing.Size(98, 23)
        Me.kajiba.TabIndex = 7
        Me.kajiba.Text = "鍛冶場"
        Me.kajiba.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'soko
        '
        Me.soko.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.soko.Location = New System.Drawing.Point(216, 122)
        Me.soko.Name = "soko"
        Me.soko.Size = New System.Drawing.Size(98, 23)
        Me.soko.TabIndex = 8
        Me.soko.Text = "倉庫"
        Me.soko.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sisetu
        '
        Me.sisetu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sisetu.Location = New System.Drawing.Point(63, 246)
        Me.sisetu.Name = "sisetu"
        Me.sisetu.Size = New System.Drawing.Size(98, 23)
        Me.sisetu.TabIndex = 9
        Me.sisetu.Text = "施設拡張"
        Me.sisetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uridana
        '
        Me.uridana.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uridana.Location = New System.Drawing.Point(216, 184)
        Me.uridana.Name = "uridana"
        Me.uridana.Size = New System.Drawing.Size(98, 23)
        Me.uridana.TabIndex = 10
        Me.uridana.Text = "店の売棚"
        Me.uridana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'orosik
        '
        Me.orosik.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.orosik.Location = New System.Drawing.Point(63, 184)
        Me.orosik.Name = "orosik"
        Me.orosik.Size = New System.Drawing.Size(98, 23)
        Me.orosik.TabIndex = 11
        Me.orosik.Text = "卸問屋"
        Me.orosik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'save
        '
        Me.save.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.save.Location = New System.Drawing.Point(63, 308)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(98, 23)
        Me.save.TabIndex = 12
        Me.save.Text = "セーブ"
        Me.save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodo
        '
        Me.rodo.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rodo.Location = New System.Drawing.Point(216, 308)
        Me.rodo.Name = "rodo"
        Me.rodo.Size = New System.Drawing.Size(98, 23)
        Me.rodo.TabIndex = 13
        Me.rodo.Text = "ロード"
        Me.rodo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(589, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 23)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "年"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(668, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 23)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(719, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 23)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "週目"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'namae
        '
        Me.namae.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.namae.Location = New System.Drawing.Point(437, 46)
        Me.namae.Name = "namae"
        Me.namae.Size = New System.Drawing.Size(343, 23)
        Me.namae.TabIndex = 17
        Me.namae.Text = "こびっと"
        Me.namae.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(504, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 23)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "筋力"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(504, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 23)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "技術"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(504, 193)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 23)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "体力"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(504, 246)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 23)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "俊敏"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(447, 308)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 23)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "資金"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(447, 350)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 23)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "知名度"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'kinryoku
        '
        Me.kinryoku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kinryoku.Location = New System.Drawing.Point(589, 93)
        Me.kinryoku.Name = "kinryoku"
        Me.kinryoku.Size = New System.Drawing.Size(185, 23)
        Me.kinryoku.TabIndex = 24
        Me.kinryoku.Text = "0"
        Me.kinryoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gijyutu
        '
        Me.gijyutu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gijyutu.Location = New System.Drawing.Point(589, 142)
        Me.gijyutu.Name = "gijyutu"
        Me.gijyutu.Size = New System.Drawing.Size(185, 23)
        Me.gijyutu.TabIndex = 25
        Me.gijyutu.Text = "0"
        Me.gijyutu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tairyoku
        '
        Me.tairyoku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tairyoku.Location = New System.Drawing.Point(589, 193)
        Me.tairyoku.Name = "tairyoku"
        Me.tairyoku.Size = New System.Drawing.Size(185, 23)
        Me.tairyoku.TabIndex = 26
        Me.tairyoku.Text = "0"
        Me.tairyoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'syunbin
        '
        Me.syunbin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.syunbin.Location = New System.Drawing.Point(589, 246)
        Me.syunbin.Name = "syunbin"
        Me.syunbin.Size = New System.Drawing.Size(185, 23)
        Me.syunbin.TabIndex = 27
        Me.syunbin.Text = "0"
        Me.syunbin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sikin
        '
        Me.sikin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sikin.Location = New System.Drawing.Point(510, 308)
        Me.sikin.Name = "sikin"
        Me.sikin.Size = New System.Drawing.Size(270, 23)
        Me.sikin.TabIndex = 28
        Me.sikin.Text = "0"
        Me.sikin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timeido
        '
        Me.timeido.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.timeido.Location = New System.Drawing.Point(530, 350)
        Me.timeido.Name = "timeido"
        Me.timeido.Size = New System.Drawing.Size(44, 23)
        Me.timeido.TabIndex = 29
        Me.timeido.Text = "0"
        Me.timeido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'syu
        '
        Me.syu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.syu.Location = New System.Drawing.Point(688, 9)
        Me.syu.Name = "syu"
        Me.syu.Size = New System.Drawing.Size(35, 23)
        Me.syu.TabIndex = 30
        Me.syu.Text = "1"
        Me.syu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tuki
        '
        Me.tuki.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tuki.Location = New System.Drawing.Point(622, 9)
        Me.tuki.Name = "tuki"
        Me.tuki.Size = New System.Drawing.Size(40, 23)
        Me.tuki.TabIndex = 31
        Me.tuki.Text = "1"
        Me.tuki.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nen
        '
        Me.nen.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nen.Location = New System.Drawing.Point(360, 9)
        Me.nen.Name = "nen"
        Me.nen.Size = New System.Drawing.Size(223, 23)
        Me.nen.TabIndex = 32
        Me.nen.Text = "1"
        Me.nen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(360, 496)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(242, 23)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "こびっとを倒した回数"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Visible = False
        '
        'clear
        '
        Me.clear.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.clear.Location = New System.Drawing.Point(612, 496)
        Me.clear.Name = "clear"
        Me.clear.Size = New System.Drawing.Size(168, 23)
        Me.clear.TabIndex = 34
        Me.clear.Text = "0"
        Me.clear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clear.Visible = False
        '
        'neru
        '
        Me.neru.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.neru.Location = New System.Drawing.Point(216, 246)
        Me.neru.Name = "neru"
        Me.neru.Size = New System.Drawing.Size(98, 23)
        Me.neru.TabIndex = 35
        Me.neru.Text = "店番する"
        Me.neru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bukisu
        '
        Me.bukisu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisu.Location = New System.Drawing.Point(612, 455)
        Me.bukisu.Name = "bukisu"
        Me.bukisu.Size = New System.Drawing.Size(168, 23)
        Me.bukisu.TabIndex = 37
        Me.bukisu.Text = "0"
        Me.bukisu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(360, 455)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(242, 23)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "作製武器数"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ijihi
        '
        Me.ijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ijihi.Location = New System.Drawing.Point(612, 416)
        Me.ijihi.Name = "ijihi"
        Me.ijihi.Size = New System.Drawing.Size(168, 23)
        Me.ijihi.TabIndex = 39
        Me.ijihi.Text = "1000"
        Me.ijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(360, 416)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(242, 23)
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "施設維持費"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'main1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ijihi)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.bukisu)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.neru)
        Me.Controls.Add(Me.clear)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.nen)
        Me.Controls.Add(Me.tuki)
        Me.Controls.Add(Me.syu)
        Me.Controls.Add(Me.timeido)
        Me.Controls.Add(Me.sikin)
        Me.Controls.Add(Me.syunbin)
        Me.Controls.Add(Me.tairyoku)
        Me.Controls.Add(Me.gijyutu)
        Me.Controls.Add(Me.kinryoku)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.namae)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.rodo)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.orosik)
        Me.Controls.Add(Me.uridana)
        Me.Controls.Add(Me.sisetu)
        Me.Controls.Add(Me.soko)
        Me.Controls.Add(Me.kajiba)
        Me.Controls.Add(Me.tougijyo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.saikutu)
        Me.Controls.Add(Me.help)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "main1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メインメニュー"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
