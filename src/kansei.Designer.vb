<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kansei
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
        Me.help = New System.Windows.Forms.TextBox
        Me.tetu1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.KBukisyu = New System.Windows.Forms.Label
        Me.kou = New System.Windows.Forms.Label
        Me.Ktaikyu = New System.Windows.Forms.Label
        Me.Komosa = New System.Windows.Forms.Label
        Me.Kkin = New System.Windows.Forms.Label
        Me.Kgi = New System.Windows.Forms.Label
        Me.Ktai = New System.Windows.Forms.Label
        Me.Ksyun = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Psyun = New System.Windows.Forms.Label
        Me.Ptai = New System.Windows.Forms.Label
        Me.Pgi = New System.Windows.Forms.Label
        Me.Pkin = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Khyouka = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Wname = New System.Windows.Forms.TextBox
        Me.ok = New System.Windows.Forms.Label
        Me.tekito = New System.Windows.Forms.Button
        Me.sippai = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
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
        'tetu1
        '
        Me.tetu1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tetu1.ForeColor = System.Drawing.Color.White
        Me.tetu1.Location = New System.Drawing.Point(38, 24)
        Me.tetu1.Name = "tetu1"
        Me.tetu1.Size = New System.Drawing.Size(122, 23)
        Me.tetu1.TabIndex = 39
        Me.tetu1.Text = "完成武器種"
        Me.tetu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(38, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 23)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "攻撃力"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(38, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 23)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "耐久力"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(38, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 23)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "重さ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(38, 282)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 23)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "武器の名前"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(336, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 23)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "筋力"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(336, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 23)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "技術"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(336, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 23)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "体力"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(336, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 23)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "俊敏"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KBukisyu
        '
        Me.KBukisyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KBukisyu.ForeColor = System.Drawing.Color.White
        Me.KBukisyu.Location = New System.Drawing.Point(208, 24)
        Me.KBukisyu.Name = "KBukisyu"
        Me.KBukisyu.Size = New System.Drawing.Size(122, 23)
        Me.KBukisyu.TabIndex = 48
        Me.KBukisyu.Text = "短刀"
        Me.KBukisyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kou
        '
        Me.kou.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou.ForeColor = System.Drawing.Color.White
        Me.kou.Location = New System.Drawing.Point(208, 66)
        Me.kou.Name = "kou"
        Me.kou.Size = New System.Drawing.Size(122, 23)
        Me.kou.TabIndex = 49
        Me.kou.Text = "0"
        Me.kou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ktaikyu
        '
        Me.Ktaikyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ktaikyu.ForeColor = System.Drawing.Color.White
        Me.Ktaikyu.Location = New System.Drawing.Point(208, 108)
        Me.Ktaikyu.Name = "Ktaikyu"
        Me.Ktaikyu.Size = New System.Drawing.Size(122, 23)
        Me.Ktaikyu.TabIndex = 50
        Me.Ktaikyu.Text = "0"
        Me.Ktaikyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Komosa
        '
        Me.Komosa.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Komosa.ForeColor = System.Drawing.Color.White
        Me.Komosa.Location = New System.Drawing.Point(208, 150)
        Me.Komosa.Name = "Komosa"
        Me.Komosa.Size = New System.Drawing.Size(122, 23)
        Me.Komosa.TabIndex = 51
        Me.Komosa.Text = "0"
        Me.Komosa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kkin
        '
        Me.Kkin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kkin.ForeColor = System.Drawing.Color.White
        Me.Kkin.Location = New System.Drawing.Point(464, 66)
        Me.Kkin.Name = "Kkin"
        Me.Kkin.Size = New System.Drawing.Size(122, 23)
        Me.Kkin.TabIndex = 52
        Me.Kkin.Text = "0"
        Me.Kkin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kgi
        '
        Me.Kgi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kgi.ForeColor = System.Drawing.Color.White
        Me.Kgi.Location = New System.Drawing.Point(464, 108)
        Me.Kgi.Name = "Kgi"
        Me.Kgi.Size = New System.Drawing.Size(122, 23)
        Me.Kgi.TabIndex = 53
        Me.Kgi.Text = "0"
        Me.Kgi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ktai
        '
        Me.Ktai.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ktai.ForeColor = System.Drawing.Color.White
        Me.Ktai.Location = New System.Drawing.Point(464, 150)
        Me.Ktai.Name = "Ktai"
        Me.Ktai.Size = New System.Drawing.Size(122, 23)
        Me.Ktai.TabIndex = 54
        Me.Ktai.Text = "0"
        Me.Ktai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ksyun
        '
        Me.Ksyun.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ksyun.ForeColor = System.Drawing.Color.White
        Me.Ksyun.Location = New System.Drawing.Point(464, 192)
        Me.Ksyun.Name = "Ksyun"
        Me.Ksyun.Size = New System.Drawing.Size(122, 23)
        Me.Ksyun.TabIndex = 55
        Me.Ksyun.Text = "0"
        Me.Ksyun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(592, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 23)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "＋"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(592, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 23)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "＋"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(592, 192)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 23)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "＋"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(592, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 23)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "＋"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Psyun
        '
        Me.Psyun.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Psyun.ForeColor = System.Drawing.Color.White
        Me.Psyun.Location = New System.Drawing.Point(638, 192)
        Me.Psyun.Name = "Psyun"
        Me.Psyun.Size = New System.Drawing.Size(122, 23)
        Me.Psyun.TabIndex = 63
        Me.Psyun.Text = "0"
        Me.Psyun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ptai
        '
        Me.Ptai.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ptai.ForeColor = System.Drawing.Color.White
        Me.Ptai.Location = New System.Drawing.Point(638, 150)
        Me.Ptai.Name = "Ptai"
        Me.Ptai.Size = New System.Drawing.Size(122, 23)
        Me.Ptai.TabIndex = 62
        Me.Ptai.Text = "0"
        Me.Ptai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pgi
        '
        Me.Pgi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pgi.ForeColor = System.Drawing.Color.White
        Me.Pgi.Location = New System.Drawing.Point(638, 108)
        Me.Pgi.Name = "Pgi"
        Me.Pgi.Size = New System.Drawing.Size(122, 23)
        Me.Pgi.TabIndex = 61
        Me.Pgi.Text = "0"
        Me.Pgi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pkin
        '
        Me.Pkin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pkin.ForeColor = System.Drawing.Color.White
        Me.Pkin.Location = New System.Drawing.Point(638, 66)
        Me.Pkin.Name = "Pkin"
        Me.Pkin.Size = New System.Drawing.Size(122, 23)
        Me.Pkin.TabIndex = 60
        Me.Pkin.Text = "0"
        Me.Pkin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(336, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 23)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "成長"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Khyouka
        '
        Me.Khyouka.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Khyouka.ForeColor = System.Drawing.Color.White
        Me.Khyouka.Location = New System.Drawing.Point(208, 192)
        Me.Khyouka.Name = "Khyouka"
        Me.Khyouka.Size = New System.Drawing.Size(122, 23)
        Me.Khyouka.TabIndex = 66
        Me.Khyouka.Text = "0"
        Me.Khyouka.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(38, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(122, 23)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "武器評価額"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wname
        '
        Me.Wname.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Wname.Location = New System.Drawing.Point(166, 284)
        Me.Wname.Name = "Wname"
        Me.Wname.Size = New System.Drawing.Size(233, 23)
        Me.Wname.TabIndex = 67
        '
        'ok
        '
        Me.ok.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ok.ForeColor = System.Drawing.Color.White
        Me.ok.Location = New System.Drawing.Point(541, 313)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(122, 23)
        Me.ok.TabIndex = 68
        Me.ok.Text = "確認終了"
        Me.ok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tekito
        '
        Me.tekito.BackColor = System.Drawing.SystemColors.Control
        Me.tekito.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tekito.Location = New System.Drawing.Point(166, 328)
        Me.tekito.Name = "tekito"
        Me.tekito.Size = New System.Drawing.Size(233, 25)
        Me.tekito.TabIndex = 69
        Me.tekito.Text = "適当に名前をつける"
        Me.tekito.UseVisualStyleBackColor = True
        '
        'sippai
        '
        Me.sippai.BackColor = System.Drawing.SystemColors.Control
        Me.sippai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sippai.Location = New System.Drawing.Point(166, 368)
        Me.sippai.Name = "sippai"
        Me.sippai.Size = New System.Drawing.Size(233, 25)
        Me.sippai.TabIndex = 70
        Me.sippai.Text = "名前を「失敗作＋武器作製数」にする"
        Me.sippai.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(530, 354)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 5)
        Me.Label10.TabIndex = 83
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(530, 291)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 5)
        Me.Label16.TabIndex = 82
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(667, 296)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(5, 63)
        Me.Label17.TabIndex = 81
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(530, 291)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 63)
        Me.Label18.TabIndex = 80
        '
        'kansei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.sippai)
        Me.Controls.Add(Me.tekito)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.Wname)
        Me.Controls.Add(Me.Khyouka)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Psyun)
        Me.Controls.Add(Me.Ptai)
        Me.Controls.Add(Me.Pgi)
        Me.Controls.Add(Me.Pkin)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Ksyun)
        Me.Controls.Add(Me.Ktai)
        Me.Controls.Add(Me.Kgi)
        Me.Controls.Add(Me.Kkin)
        Me.Controls.Add(Me.Komosa)
        Me.Controls.Add(Me.Ktaikyu)
        Me.Controls.Add(Me.kou)
        Me.Controls.Add(Me.KBukisyu)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tetu1)
        Me.Controls.Add(Me.help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "kansei"
        Me.Text = "武器完成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents tetu1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents KBukisyu As System.Windows.Forms.Label
    Friend WithEvents kou As System.Windows.Forms.Label
    Friend WithEvents Ktaikyu As System.Windows.Forms.Label
    Friend WithEvents Komosa As System.Windows.Forms.Label
    Friend WithEvents Kkin As System.Windows.Forms.Label
    Friend WithEvents Kgi As System.Windows.Forms.Label
    Friend WithEvents Ktai As System.Windows.Forms.Label
    Friend WithEvents Ksyun As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Psyun As System.Windows.Forms.Label
    Friend WithEvents Ptai As System.Windows.Forms.Label
    Friend WithEvents Pgi As System.Windows.Forms.Label
    Friend WithEvents Pkin As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Khyouka As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Wname As System.Windows.Forms.TextBox
    Friend WithEvents ok As System.Windows.Forms.Label
    Friend WithEvents tekito As System.Windows.Forms.Button
    Friend WithEvents sippai As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
