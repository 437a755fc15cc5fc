Partial Class battle

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.tugi = New System.Windows.Forms.Button
        Me.hp = New System.Windows.Forms.Label
        Me.wait = New System.Windows.Forms.Timer(Me.components)
        Me.kokyu = New System.Windows.Forms.Label
        Me.hp2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.kokyu2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ready = New System.Windows.Forms.Label
        Me.namae = New System.Windows.Forms.Label
        Me.bukisyu = New System.Windows.Forms.Label
        Me.status = New System.Windows.Forms.Label
        Me.effect = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.rengeki = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.jyoko = New System.Windows.Forms.Button
        Me.kyoko = New System.Windows.Forms.Button
        Me.jtate = New System.Windows.Forms.Button
        Me.ktate = New System.Windows.Forms.Button
        Me.jsitotu = New System.Windows.Forms.Button
        Me.ksitotu = New System.Windows.Forms.Button
        Me.jfeiku = New System.Windows.Forms.Button
        Me.kfeiku = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.humikaihi = New System.Windows.Forms.Button
        Me.yokokaihi = New System.Windows.Forms.Button
        Me.tobikaihi = New System.Windows.Forms.Button
        Me.humikomi = New System.Windows.Forms.Button
        Me.huse = New System.Windows.Forms.Button
        Me.tobinoki = New System.Windows.Forms.Button
        Me.toku3 = New System.Windows.Forms.Button
        Me.toku4 = New System.Windows.Forms.Button
        Me.toku2 = New System.Windows.Forms.Button
        Me.toku1 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.erengeki = New System.Windows.Forms.Label
        Me.estatus = New System.Windows.Forms.Label
        Me.ebukisyu = New System.Windows.Forms.Label
        Me.enamae = New System.Windows.Forms.Label
        Me.eready = New System.Windows.Forms.Label
        Me.ekokyu = New System.Windows.Forms.Label
        Me.ehp = New System.Windows.Forms.Label
        Me.ehp2 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.ekokyu2 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.maai = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Critical = New System.Windows.Forms.Timer(Me.components)
        Me.AITimer = New System.Windows.Forms.Timer(Me.components)
        Me.kaiho = New System.Windows.Forms.Button
        Me.kaihoT = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        'Label1
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "名前"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "武器種"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 84)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "体力"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 108)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "呼吸"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label5
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 157)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "状態"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label6
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 132)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "行動準備時間"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'help
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Cursor = System.Windows.Forms.Cursors.Default
        Me.help.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(13, 416)
        Me.help.Margin = New System.Windows.Forms.Padding(4)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.help.Size = New System.Drawing.Size(766, 142)
        Me.help.TabIndex = 6
        Me.help.TabStop = False
        'tugi
        Me.tugi.BackColor = System.Drawing.SystemColors.Control
        Me.tugi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tugi.Enabled = False
        Me.tugi.ForeColor = System.Drawing.Color.Black
        Me.tugi.Location = New System.Drawing.Point(296, 336)
        Me.tugi.Name = "tugi"
        Me.tugi.Size = New System.Drawing.Size(240, 61)
        Me.tugi.TabIndex = 7
        Me.tugi.Text = "時間を進める"
        Me.tugi.UseVisualStyleBackColor = False
        'hp
        Me.hp.BackColor = System.Drawing.Color.Yellow
        Me.hp.ForeColor = System.Drawing.Color.Black
        Me.hp.Location = New System.Drawing.Point(137, 84)
        Me.hp.Name = "hp"
        Me.hp.Size = New System.Drawing.Size(200, 16)
        Me.hp.TabIndex = 8
        Me.hp.Text = "5000"
        Me.hp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'wait
        Me.wait.Enabled = True
        Me.wait.Interval = 20
        'kokyu
        Me.kokyu.BackColor = System.Drawing.Color.Lime
        Me.kokyu.ForeColor = System.Drawing.Color.Blue
        Me.kokyu.Location = New System.Drawing.Point(137, 108)
        Me.kokyu.Name = "kokyu"
        Me.kokyu.Size = New System.Drawing.Size(200, 16)
        Me.kokyu.TabIndex = 9
        Me.kokyu.Text = "100"
        Me.kokyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hp2
        Me.hp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp2.Location = New System.Drawing.Point(137, 84)
        Me.hp2.Name = "hp2"
        Me.hp2.Size = New System.Drawing.Size(200, 16)
        Me.hp2.TabIndex = 10
        Me.hp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.Red
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(137, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'kokyu2
        Me.kokyu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.kokyu2.ForeColor = System.Drawing.Color.Blue
        Me.kokyu2.Location = New System.Drawing.Point(137, 108)
        Me.kokyu2.Name = "kokyu2"
        Me.kokyu2.Size = New System.Drawing.Size(200, 16)
        Me.kokyu2.TabIndex = 12
        Me.kokyu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.Purple
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(137, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ready
        Me.ready.BackColor = System.Drawing.Color.Cyan
        Me.ready.ForeColor = System.Drawing.Color.Blue
        Me.ready.Location = New System.Drawing.Point(137, 132)
        Me.ready.Name = "ready"
        Me.ready.Size = New System.Drawing.Size(0, 16)
        Me.ready.TabIndex = 14
        Me.ready.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ready.Visible = False
        'namae
        Me.namae.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.namae.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.namae.Location = New System.Drawing.Point(97, 34)
        Me.namae.Margin = New System.Windows.Forms.Padding(4)
        Me.namae.Name = "namae"
        Me.namae.Size = New System.Drawing.Size(281, 18)
        Me.namae.TabIndex = 15
        Me.namae.Text = "なんちゃって侍　Ｖｅｒ１．７１"
        Me.namae.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'bukisyu
        Me.bukisyu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.bukisyu.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu.Location = New System.Drawing.Point(137, 59)
        Me.bukisyu.Margin = New System.Windows.Forms.Padding(4)
        Me.bukisyu.Name = "bukisyu"
        Me.bukisyu.Size = New System.Drawing.Size(200, 18)
        Me.bukisyu.TabIndex = 16
        Me.bukisyu.Text = "短刀"
        Me.bukisyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'status
        Me.status.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.status.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.status.ForeColor = System.Drawing.Color.White
        Me.status.Location = New System.Drawing.Point(137, 157)
        Me.status.Margin = New System.Windows.Forms.Padding(4)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(200, 18)
        Me.status.TabIndex = 17
        Me.status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'effect
        Me.effect.Enabled = True
        Me.effect.Interval = 50
        'Label7
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 183)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 18)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "連撃"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rengeki
        Me.rengeki.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rengeki.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rengeki.ForeColor = System.Drawing.Color.White
        Me.rengeki.Location = New System.Drawing.Point(137, 183)
        Me.rengeki.Margin = New System.Windows.Forms.Padding(4)
        Me.rengeki.Name = "rengeki"
        Me.rengeki.Size = New System.Drawing.Size(200, 18)
        Me.rengeki.TabIndex = 19
        Me.rengeki.Text = "0"
        Me.rengeki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label9
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 209)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 18)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "攻撃行動"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'jyoko
        Me.jyoko.BackColor = System.Drawing.SystemColors.Control
        Me.jyoko.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jyoko.ForeColor = System.Drawing.Color.Black
        Me.jyoko.Location = New System.Drawing.Point(16, 234)
        Me.jyoko.Name = "jyoko"
        Me.jyoko.Size = New System.Drawing.Size(80, 28)
        Me.jyoko.TabIndex = 21
        Me.jyoko.Text = "弱横斬"
        Me.jyoko.UseVisualStyleBackColor = False
        'kyoko
        Me.kyoko.BackColor = System.Drawing.SystemColors.Control
        Me.kyoko.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kyoko.ForeColor = System.Drawing.Color.Black
        Me.kyoko.Location = New System.Drawing.Point(102, 234)
        Me.kyoko.Name = "kyoko"
        Me.kyoko.Size = New System.Drawing.Size(80, 28)
        Me.kyoko.TabIndex = 22
        Me.kyoko.Text = "強横斬"
        Me.kyoko.UseVisualStyleBackColor = False
        'jtate
        Me.jtate.BackColor = System.Drawing.SystemColors.Control
        Me.jtate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jtate.ForeColor = System.Drawing.Color.Black
        Me.jtate.Location = New System.Drawing.Point(16, 268)
        Me.jtate.Name = "jtate"
        Me.jtate.Size = New System.Drawing.Size(80, 28)
        Me.jtate.TabIndex = 23
        Me.jtate.Text = "弱縦斬"
        Me.jtate.UseVisualStyleBackColor = False
        'ktate
        Me.ktate.BackColor = System.Drawing.SystemColors.Control
        Me.ktate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ktate.ForeColor = System.Drawing.Color.Black
        Me.ktate.Location = New System.Drawing.Point(102, 268)
        Me.ktate.Name = "ktate"
        Me.ktate.Size = New System.Drawing.Size(80, 28)
        Me.ktate.TabIndex = 24
        Me.ktate.Text = "強縦斬"
        Me.ktate.UseVisualStyleBackColor = False
        'jsitotu
        Me.jsitotu.BackColor = System.Drawing.SystemColors.Control
        Me.jsitotu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jsitotu.ForeColor = System.Drawing.Color.Black
        Me.jsitotu.Location = New System.Drawing.Point(16, 302)
        Me.jsitotu.Name = "jsitotu"
        Me.jsitotu.Size = New System.Drawing.Size(80, 28)
        Me.jsitotu.TabIndex = 25
        Me.jsitotu.Text = "弱刺突"
        Me.jsitotu.UseVisualStyleBackColor = False
        'ksitotu
        Me.ksitotu.BackColor = System.Drawing.SystemColors.Control
        Me.ksitotu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ksitotu.ForeColor = System.Drawing.Color.Black
        Me.ksitotu.Location = New System.Drawing.Point(102, 302)
        Me.ksitotu.Name = "ksitotu"
        Me.ksitotu.Size = New System.Drawing.Size(80, 28)
        Me.ksitotu.TabIndex = 26
        Me.ksitotu.Text = "強刺突"
        Me.ksitotu.UseVisualStyleBackColor = False
        'jfeiku
        Me.jfeiku.BackColor = System.Drawing.SystemColors.Control
        Me.jfeiku.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jfeiku.ForeColor = System.Drawing.Color.Black
        Me.jfeiku.Location = New System.Drawing.Point(188, 234)
        Me.jfeiku.Name = "jfeiku"
        Me.jfeiku.Size = New System.Drawing.Size(99, 45)
        Me.jfeiku.TabIndex = 27
        Me.jfeiku.Text = "弱フェイク"
        Me.jfeiku.UseVisualStyleBackColor = False
        'kfeiku
        Me.kfeiku.BackColor = System.Drawing.SystemColors.Control
        Me.kfeiku.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kfeiku.ForeColor = System.Drawing.Color.Black
        Me.kfeiku.Location = New System.Drawing.Point(188, 285)
        Me.kfeiku.Name = "kfeiku"
        Me.kfeiku.Size = New System.Drawing.Size(99, 45)
        Me.kfeiku.TabIndex = 28
        Me.kfeiku.Text = "強フェイク"
        Me.kfeiku.UseVisualStyleBackColor = False
        'Label11
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(293, 209)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 18)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "回避行動"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'humikaihi
        Me.humikaihi.BackColor = System.Drawing.SystemColors.Control
        Me.humikaihi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.humikaihi.ForeColor = System.Drawing.Color.Black
        Me.humikaihi.Location = New System.Drawing.Point(311, 234)
        Me.humikaihi.Name = "humikaihi"
        Me.humikaihi.Size = New System.Drawing.Size(99, 28)
        Me.humikaihi.TabIndex = 30
        Me.humikaihi.Text = "踏込回避"
        Me.humikaihi.UseVisualStyleBackColor = False
        'yokokaihi
        Me.yokokaihi.BackColor = System.Drawing.SystemColors.Control
        Me.yokokaihi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yokokaihi.ForeColor = System.Drawing.Color.Black
        Me.yokokaihi.Location = New System.Drawing.Point(311, 268)
        Me.yokokaihi.Name = "yokokaihi"
        Me.yokokaihi.Size = New System.Drawing.Size(99, 28)
        Me.yokokaihi.TabIndex = 31
        Me.yokokaihi.Text = "横飛回避"
        Me.yokokaihi.UseVisualStyleBackColor = False
        'tobikaihi
        Me.tobikaihi.BackColor = System.Drawing.SystemColors.Control
        Me.tobikaihi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tobikaihi.ForeColor = System.Drawing.Color.Black
        Me.tobikaihi.Location = New System.Drawing.Point(311, 302)
        Me.tobikaihi.Name = "tobikaihi"
        Me.tobikaihi.Size = New System.Drawing.Size(99, 28)
        Me.tobikaihi.TabIndex = 32
        Me.tobikaihi.Text = "飛退回避"
        Me.tobikaihi.UseVisualStyleBackColor = False
        'humikomi
        Me.humikomi.BackColor = System.Drawing.SystemColors.Control
        Me.humikomi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.humikomi.ForeColor = System.Drawing.Color.Black
        Me.humikomi.Location = New System.Drawing.Point(416, 234)
        Me.humikomi.Name = "humikomi"
        Me.humikomi.Size = New System.Drawing.Size(99, 28)
        Me.humikomi.TabIndex = 33
        Me.humikomi.Text = "踏み込み"
        Me.humikomi.UseVisualStyleBackColor = False
        'huse
        Me.huse.BackColor = System.Drawing.SystemColors.Control
        Me.huse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.huse.ForeColor = System.Drawing.Color.Black
        Me.huse.Location = New System.Drawing.Point(416, 268)
        Me.huse.Name = "huse"
        Me.huse.Size = New System.Drawing.Size(99, 28)
        Me.huse.TabIndex = 34
        Me.huse.Text = "伏せ"
        Me.huse.UseVisualStyleBackColor = False
        'tobinoki
        Me.tobinoki.BackColor = System.Drawing.SystemColors.Control
        Me.tobinoki.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tobinoki.Enabled = False
        Me.tobinoki.ForeColor = System.Drawing.Color.Black
        Me.tobinoki.Location = New System.Drawing.Point(416, 302)
        Me.tobinoki.Name = "tobinoki"
        Me.tobinoki.Size = New System.Drawing.Size(99, 28)
        Me.tobinoki.TabIndex = 35
        Me.tobinoki.Text = "飛び退き"
        Me.tobinoki.UseVisualStyleBackColor = False
        'toku3
        Me.toku3.BackColor = System.Drawing.SystemColors.Control
        Me.toku3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toku3.Enabled = False
        Me.toku3.ForeColor = System.Drawing.Color.Black
        Me.toku3.Location = New System.Drawing.Point(644, 234)
        Me.toku3.Name = "toku3"
        Me.toku3.Size = New System.Drawing.Size(99, 45)
        Me.toku3.TabIndex = 40
        Me.toku3.Text = "特殊３"
        Me.toku3.UseVisualStyleBackColor = False
        'toku4
        Me.toku4.BackColor = System.Drawing.SystemColors.Control
        Me.toku4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toku4.Enabled = False
        Me.toku4.ForeColor = System.Drawing.Color.Black
        Me.toku4.Location = New System.Drawing.Point(644, 285)
        Me.toku4.Name = "toku4"
        Me.toku4.Size = New System.Drawing.Size(99, 45)
        Me.toku4.TabIndex = 39
        Me.toku4.Text = "特殊４"
        Me.toku4.UseVisualStyleBackColor = False
        'toku2
        Me.toku2.BackColor = System.Drawing.SystemColors.Control
        Me.toku2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toku2.Enabled = False
        Me.toku2.ForeColor = System.Drawing.Color.Black
        Me.toku2.Location = New System.Drawing.Point(539, 285)
        Me.toku2.Name = "toku2"
        Me.toku2.Size = New System.Drawing.Size(99, 45)
        Me.toku2.TabIndex = 38
        Me.toku2.Text = "特殊２"
        Me.toku2.UseVisualStyleBackColor = False
        'toku1
        Me.toku1.BackColor = System.Drawing.SystemColors.Control
        Me.toku1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toku1.Enabled = False
        Me.toku1.ForeColor = System.Drawing.Color.Black
        Me.toku1.Location = New System.Drawing.Point(539, 234)
        Me.toku1.Name = "toku1"
        Me.toku1.Size = New System.Drawing.Size(99, 45)
        Me.toku1.TabIndex = 37
        Me.toku1.Text = "特殊１"
        Me.toku1.UseVisualStyleBackColor = False
        'Label12
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(521, 209)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 18)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "特殊行動"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label14
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(662, 183)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 18)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "連撃"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label15
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(662, 132)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 17)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "行動準備時間"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label16
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(662, 157)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 18)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "状態"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label17
        Me.Label17.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(662, 108)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 16)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "呼吸"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label18
        Me.Label18.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(662, 84)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(117, 16)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "体力"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label19
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label19.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(662, 60)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 16)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "武器種"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label20
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(662, 30)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 22)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "名前"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'erengeki
        Me.erengeki.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.erengeki.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.erengeki.ForeColor = System.Drawing.Color.White
        Me.erengeki.Location = New System.Drawing.Point(438, 183)
        Me.erengeki.Margin = New System.Windows.Forms.Padding(4)
        Me.erengeki.Name = "erengeki"
        Me.erengeki.Size = New System.Drawing.Size(200, 18)
        Me.erengeki.TabIndex = 58
        Me.erengeki.Text = "0"
        Me.erengeki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'estatus
        Me.estatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.estatus.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.estatus.ForeColor = System.Drawing.Color.White
        Me.estatus.Location = New System.Drawing.Point(438, 157)
        Me.estatus.Margin = New System.Windows.Forms.Padding(4)
        Me.estatus.Name = "estatus"
        Me.estatus.Size = New System.Drawing.Size(200, 18)
        Me.estatus.TabIndex = 57
        Me.estatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ebukisyu
        Me.ebukisyu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ebukisyu.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ebukisyu.Location = New System.Drawing.Point(438, 59)
        Me.ebukisyu.Margin = New System.Windows.Forms.Padding(4)
        Me.ebukisyu.Name = "ebukisyu"
        Me.ebukisyu.Size = New System.Drawing.Size(200, 18)
        Me.ebukisyu.TabIndex = 56
        Me.ebukisyu.Text = "短刀"
        Me.ebukisyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'enamae
        Me.enamae.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.enamae.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.enamae.Location = New System.Drawing.Point(395, 34)
        Me.enamae.Margin = New System.Windows.Forms.Padding(4)
        Me.enamae.Name = "enamae"
        Me.enamae.Size = New System.Drawing.Size(281, 18)
        Me.enamae.TabIndex = 55
        Me.enamae.Text = "Label23"
        Me.enamae.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'eready
        Me.eready.BackColor = System.Drawing.Color.Cyan
        Me.eready.ForeColor = System.Drawing.Color.Blue
        Me.eready.Location = New System.Drawing.Point(438, 132)
        Me.eready.Name = "eready"
        Me.eready.Size = New System.Drawing.Size(0, 16)
        Me.eready.TabIndex = 54
        Me.eready.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.eready.Visible = False
        'ekokyu
        Me.ekokyu.BackColor = System.Drawing.Color.Lime
        Me.ekokyu.ForeColor = System.Drawing.Color.Blue
        Me.ekokyu.Location = New System.Drawing.Point(438, 108)
        Me.ekokyu.Name = "ekokyu"
        Me.ekokyu.Size = New System.Drawing.Size(200, 16)
        Me.ekokyu.TabIndex = 49
        Me.ekokyu.Text = "100"
        Me.ekokyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ehp
        Me.ehp.BackColor = System.Drawing.Color.Yellow
        Me.ehp.ForeColor = System.Drawing.Color.Black
        Me.ehp.Location = New System.Drawing.Point(438, 84)
        Me.ehp.Name = "ehp"
        Me.ehp.Size = New System.Drawing.Size(200, 16)
        Me.ehp.TabIndex = 48
        Me.ehp.Text = "10000"
        Me.ehp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ehp2
        Me.ehp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ehp2.Location = New System.Drawing.Point(438, 84)
        Me.ehp2.Name = "ehp2"
        Me.ehp2.Size = New System.Drawing.Size(200, 16)
        Me.ehp2.TabIndex = 50
        Me.ehp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label28
        Me.Label28.BackColor = System.Drawing.Color.Red
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(438, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(200, 16)
        Me.Label28.TabIndex = 51
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ekokyu2
        Me.ekokyu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ekokyu2.ForeColor = System.Drawing.Color.Blue
        Me.ekokyu2.Location = New System.Drawing.Point(438, 108)
        Me.ekokyu2.Name = "ekokyu2"
        Me.ekokyu2.Size = New System.Drawing.Size(200, 16)
        Me.ekokyu2.TabIndex = 52
        Me.ekokyu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label30
        Me.Label30.BackColor = System.Drawing.Color.Purple
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(438, 108)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(200, 16)
        Me.Label30.TabIndex = 53
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'maai
        Me.maai.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.maai.Font = New System.Drawing.Font("ＭＳ 明朝", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.maai.ForeColor = System.Drawing.Color.Lime
        Me.maai.Location = New System.Drawing.Point(344, 82)
        Me.maai.Margin = New System.Windows.Forms.Padding(4)
        Me.maai.Name = "maai"
        Me.maai.Size = New System.Drawing.Size(87, 66)
        Me.maai.TabIndex = 59
        Me.maai.Text = "遠"
        Me.maai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'AITimer
        Me.AITimer.Enabled = True
        Me.AITimer.Interval = 99
        'kaiho
        Me.kaiho.BackColor = System.Drawing.SystemColors.Control
        Me.kaiho.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaiho.Enabled = False
        Me.kaiho.ForeColor = System.Drawing.Color.Black
        Me.kaiho.Location = New System.Drawing.Point(593, 344)
        Me.kaiho.Name = "kaiho"
        Me.kaiho.Size = New System.Drawing.Size(99, 45)
        Me.kaiho.TabIndex = 60
        Me.kaiho.Text = "闘気開放"
        Me.kaiho.UseVisualStyleBackColor = False
        'battle
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.kaiho)
        Me.Controls.Add(Me.maai)
        Me.Controls.Add(Me.erengeki)
        Me.Controls.Add(Me.estatus)
        Me.Controls.Add(Me.ebukisyu)
        Me.Controls.Add(Me.enamae)
        Me.Controls.Add(Me.eready)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.toku3)
        Me.Controls.Add(Me.toku4)
        Me.Controls.Add(Me.toku2)
        Me.Controls.Add(Me.toku1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tobinoki)
        Me.Controls.Add(Me.huse)
        Me.Controls.Add(Me.humikomi)
        Me.Controls.Add(Me.tobikaihi)
        Me.Controls.Add(Me.yokokaihi)
        Me.Controls.Add(Me.humikaihi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.kfeiku)
        Me.Controls.Add(Me.jfeiku)
        Me.Controls.Add(Me.ksitotu)
        Me.Controls.Add(Me.jsitotu)
        Me.Controls.Add(Me.ktate)
        Me.Controls.Add(Me.jtate)
        Me.Controls.Add(Me.kyoko)
        Me.Controls.Add(Me.jyoko)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.rengeki)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.bukisyu)
        Me.Controls.Add(Me.namae)
        Me.Controls.Add(Me.ready)
        Me.Controls.Add(Me.tugi)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ehp)
        Me.Controls.Add(Me.ehp2)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.ekokyu)
        Me.Controls.Add(Me.ekokyu2)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.hp)
        Me.Controls.Add(Me.hp2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.kokyu)
        Me.Controls.Add(Me.kokyu2)
        Me.Controls.Add(Me.Label10)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "battle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "戦闘"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
