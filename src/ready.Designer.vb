<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ready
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
        Me.Rname = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rename = New System.Windows.Forms.Label()
        Me.RWname = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Wselect = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ok = New System.Windows.Forms.Label()
        Me.Rebukisyu = New System.Windows.Forms.Label()
        Me.Rbukisyu = New System.Windows.Forms.Label()
        Me.RWAP = New System.Windows.Forms.Label()
        Me.REWAP = New System.Windows.Forms.Label()
        Me.RW = New System.Windows.Forms.Label()
        Me.REW = New System.Windows.Forms.Label()
        Me.Rkin = New System.Windows.Forms.Label()
        Me.REkin = New System.Windows.Forms.Label()
        Me.Rgi = New System.Windows.Forms.Label()
        Me.Regi = New System.Windows.Forms.Label()
        Me.Rtai = New System.Windows.Forms.Label()
        Me.Retai = New System.Windows.Forms.Label()
        Me.Rsyun = New System.Windows.Forms.Label()
        Me.Resyun = New System.Windows.Forms.Label()
        Me.Rtaikyu = New System.Windows.Forms.Label()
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
        Me.help.TabIndex = 11
        Me.help.TabStop = False
        '
        'Rname
        '
        Me.Rname.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rname.ForeColor = System.Drawing.Color.White
        Me.Rname.Location = New System.Drawing.Point(34, 9)
        Me.Rname.Name = "Rname"
        Me.Rname.Size = New System.Drawing.Size(301, 23)
        Me.Rname.TabIndex = 47
        Me.Rname.Text = "こびっと"
        Me.Rname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(350, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 23)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "名前"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rename
        '
        Me.Rename.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rename.ForeColor = System.Drawing.Color.White
        Me.Rename.Location = New System.Drawing.Point(472, 9)
        Me.Rename.Name = "Rename"
        Me.Rename.Size = New System.Drawing.Size(307, 23)
        Me.Rename.TabIndex = 49
        Me.Rename.Text = "もさもさがふさふさ"
        Me.Rename.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RWname
        '
        Me.RWname.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RWname.ForeColor = System.Drawing.Color.White
        Me.RWname.Location = New System.Drawing.Point(469, 46)
        Me.RWname.Name = "RWname"
        Me.RWname.Size = New System.Drawing.Size(310, 23)
        Me.RWname.TabIndex = 50
        Me.RWname.Text = "夏夜乃螢"
        Me.RWname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(350, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 23)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "武器名"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wselect
        '
        Me.Wselect.BackColor = System.Drawing.Color.Black
        Me.Wselect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wselect.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Wselect.ForeColor = System.Drawing.Color.White
        Me.Wselect.FormatString = "N0"
        Me.Wselect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Wselect.Location = New System.Drawing.Point(34, 43)
        Me.Wselect.MaxDropDownItems = 100
        Me.Wselect.MaxLength = 2
        Me.Wselect.Name = "Wselect"
        Me.Wselect.Size = New System.Drawing.Size(301, 24)
        Me.Wselect.TabIndex = 73
        Me.Wselect.Text = "選択してください"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(350, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 23)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "武器種"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(350, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 23)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "攻撃力"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(350, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 23)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "重量"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(350, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 23)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "筋力"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(350, 219)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 23)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "技術"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(350, 254)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 23)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "体力"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(350, 289)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 23)
        Me.Label9.TabIndex = 80
        Me.Label9.Text = "俊敏"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(330, 390)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 5)
        Me.Label10.TabIndex = 93
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(330, 327)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 5)
        Me.Label16.TabIndex = 92
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(467, 332)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(5, 63)
        Me.Label17.TabIndex = 91
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(330, 327)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 63)
        Me.Label18.TabIndex = 90
        '
        'ok
        '
        Me.ok.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ok.ForeColor = System.Drawing.Color.White
        Me.ok.Location = New System.Drawing.Point(341, 349)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(122, 23)
        Me.ok.TabIndex = 89
        Me.ok.Text = "戦闘開始"
        Me.ok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rebukisyu
        '
        Me.Rebukisyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rebukisyu.ForeColor = System.Drawing.Color.White
        Me.Rebukisyu.Location = New System.Drawing.Point(509, 79)
        Me.Rebukisyu.Name = "Rebukisyu"
        Me.Rebukisyu.Size = New System.Drawing.Size(209, 23)
        Me.Rebukisyu.TabIndex = 94
        Me.Rebukisyu.Text = "短刀"
        Me.Rebukisyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rbukisyu
        '
        Me.Rbukisyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbukisyu.ForeColor = System.Drawing.Color.White
        Me.Rbukisyu.Location = New System.Drawing.Point(80, 79)
        Me.Rbukisyu.Name = "Rbukisyu"
        Me.Rbukisyu.Size = New System.Drawing.Size(209, 23)
        Me.Rbukisyu.TabIndex = 95
        Me.Rbukisyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RWAP
        '
        Me.RWAP.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RWAP.ForeColor = System.Drawing.Color.White
        Me.RWAP.Location = New System.Drawing.Point(80, 114)
        Me.RWAP.Name = "RWAP"
        Me.RWAP.Size = New System.Drawing.Size(209, 23)
        Me.RWAP.TabIndex = 96
        Me.RWAP.Text = "0"
        Me.RWAP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'REWAP
        '
        Me.REWAP.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.REWAP.ForeColor = System.Drawing.Color.White
        Me.REWAP.Location = New System.Drawing.Point(509, 114)
        Me.REWAP.Name = "REWAP"
        Me.REWAP.Size = New System.Drawing.Size(209, 23)
        Me.REWAP.TabIndex = 97
        Me.REWAP.Text = "0"
        Me.REWAP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RW
        '
        Me.RW.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RW.ForeColor = System.Drawing.Color.White
        Me.RW.Location = New System.Drawing.Point(242, 149)
        Me.RW.Name = "RW"
        Me.RW.Size = New System.Drawing.Size(102, 23)
        Me.RW.TabIndex = 98
        Me.RW.Text = "00.00"
        Me.RW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'REW
        '
        Me.REW.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.REW.ForeColor = System.Drawing.Color.White
        Me.REW.Location = New System.Drawing.Point(509, 149)
        Me.REW.Name = "REW"
        Me.REW.Size = New System.Drawing.Size(209, 23)
        Me.REW.TabIndex = 99
        Me.REW.Text = "00.00"
        Me.REW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rkin
        '
        Me.Rkin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rkin.ForeColor = System.Drawing.Color.White
        Me.Rkin.Location = New System.Drawing.Point(80, 184)
        Me.Rkin.Name = "Rkin"
        Me.Rkin.Size = New System.Drawing.Size(209, 23)
        Me.Rkin.TabIndex = 100
        Me.Rkin.Text = "0"
        Me.Rkin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'REkin
        '
        Me.REkin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.REkin.ForeColor = System.Drawing.Color.White
        Me.REkin.Location = New System.Drawing.Point(509, 184)
        Me.REkin.Name = "REkin"
        Me.REkin.Size = New System.Drawing.Size(209, 23)
        Me.REkin.TabIndex = 101
        Me.REkin.Text = "0"
        Me.REkin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rgi
        '
        Me.Rgi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rgi.ForeColor = System.Drawing.Color.White
        Me.Rgi.Location = New System.Drawing.Point(80, 219)
        Me.Rgi.Name = "Rgi"
        Me.Rgi.Size = New System.Drawing.Size(209, 23)
        Me.Rgi.TabIndex = 102
        Me.Rgi.Text = "0"
        Me.Rgi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Regi
        '
        Me.Regi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Regi.ForeColor = System.Drawing.Color.White
        Me.Regi.Location = New System.Drawing.Point(509, 219)
        Me.Regi.Name = "Regi"
        Me.Regi.Size = New System.Drawing.Size(209, 23)
        Me.Regi.TabIndex = 103
        Me.Regi.Text = "0"
        Me.Regi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rtai
        '
        Me.Rtai.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rtai.ForeColor = System.Drawing.Color.White
        Me.Rtai.Location = New System.Drawing.Point(80, 254)
        Me.Rtai.Name = "Rtai"
        Me.Rtai.Size = New System.Drawing.Size(209, 23)
        Me.Rtai.TabIndex = 104
        Me.Rtai.Text = "0"
        Me.Rtai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Retai
        '
        Me.Retai.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Retai.ForeColor = System.Drawing.Color.White
        Me.Retai.Location = New System.Drawing.Point(509, 254)
        Me.Retai.Name = "Retai"
        Me.Retai.Size = New System.Drawing.Size(209, 23)
        Me.Retai.TabIndex = 105
        Me.Retai.Text = "0"
        Me.Retai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rsyun
        '
        Me.Rsyun.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rsyun.ForeColor = System.Drawing.Color.White
        Me.Rsyun.Location = New System.Drawing.Point(80, 289)
        Me.Rsyun.Name = "Rsyun"
        Me.Rsyun.Size = New System.Drawing.Size(209, 23)
        Me.Rsyun.TabIndex = 106
        Me.Rsyun.Text = "0"
        Me.Rsyun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Resyun
        '
        Me.Resyun.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Resyun.ForeColor = System.Drawing.Color.White
        Me.Resyun.Location = New System.Drawing.Point(509, 289)
        Me.Resyun.Name = "Resyun"
        Me.Resyun.Size = New System.Drawing.Size(209, 23)
        Me.Resyun.TabIndex = 107
        Me.Resyun.Text = "0"
        Me.Resyun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rtaikyu
        '
        Me.Rtaikyu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rtaikyu.ForeColor = System.Drawing.Color.White
        Me.Rtaikyu.Location = New System.Drawing.Point(30, 149)
        Me.Rtaikyu.Name = "Rtaikyu"
        Me.Rtaikyu.Size = New System.Drawing.Size(102, 23)
        Me.Rtaikyu.TabIndex = 108
        Me.Rtaikyu.Text = "0"
        Me.Rtaikyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(138, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 23)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "耐久"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ready
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Rtaikyu)
        Me.Controls.Add(Me.Resyun)
        Me.Controls.Add(Me.Rsyun)
        Me.Controls.Add(Me.Retai)
        Me.Controls.Add(Me.Rtai)
        Me.Controls.Add(Me.Regi)
        Me.Controls.Add(Me.Rgi)
        Me.Controls.Add(Me.REkin)
        Me.Controls.Add(Me.Rkin)
        Me.Controls.Add(Me.REW)
        Me.Controls.Add(Me.RW)
        Me.Controls.Add(Me.REWAP)
        Me.Controls.Add(Me.RWAP)
        Me.Controls.Add(Me.Rbukisyu)
        Me.Controls.Add(Me.Rebukisyu)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Wselect)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RWname)
        Me.Controls.Add(Me.Rename)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Rname)
        Me.Controls.Add(Me.help)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ready"
        Me.Text = "戦闘準備"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Rname As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rename As System.Windows.Forms.Label
    Friend WithEvents RWname As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Wselect As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ok As System.Windows.Forms.Label
    Friend WithEvents Rebukisyu As System.Windows.Forms.Label
    Friend WithEvents Rbukisyu As System.Windows.Forms.Label
    Friend WithEvents RWAP As System.Windows.Forms.Label
    Friend WithEvents REWAP As System.Windows.Forms.Label
    Friend WithEvents RW As System.Windows.Forms.Label
    Friend WithEvents REW As System.Windows.Forms.Label
    Friend WithEvents Rkin As System.Windows.Forms.Label
    Friend WithEvents REkin As System.Windows.Forms.Label
    Friend WithEvents Rgi As System.Windows.Forms.Label
    Friend WithEvents Regi As System.Windows.Forms.Label
    Friend WithEvents Rtai As System.Windows.Forms.Label
    Friend WithEvents Retai As System.Windows.Forms.Label
    Friend WithEvents Rsyun As System.Windows.Forms.Label
    Friend WithEvents Resyun As System.Windows.Forms.Label
    Friend WithEvents Rtaikyu As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
