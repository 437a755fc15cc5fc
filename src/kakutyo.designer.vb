<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kakutyo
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
        Me.help = New System.Windows.Forms.TextBox()
        Me.youkaku = New System.Windows.Forms.Label()
        Me.genzaiY = New System.Windows.Forms.Label()
        Me.miraiY = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ymijihi = New System.Windows.Forms.Label()
        Me.ygijihi = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ycost = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.bukikaku = New System.Windows.Forms.Label()
        Me.koukaku = New System.Windows.Forms.Label()
        Me.sokaku = New System.Windows.Forms.Label()
        Me.tanakaku = New System.Windows.Forms.Label()
        Me.Wcost = New System.Windows.Forms.Label()
        Me.Kcost = New System.Windows.Forms.Label()
        Me.Scost = New System.Windows.Forms.Label()
        Me.Mcost = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.wmijihi = New System.Windows.Forms.Label()
        Me.wgijihi = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.kmijihi = New System.Windows.Forms.Label()
        Me.kgijihi = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.smijihi = New System.Windows.Forms.Label()
        Me.sgijihi = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.mmijihi = New System.Windows.Forms.Label()
        Me.mgijihi = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.miraiw = New System.Windows.Forms.Label()
        Me.genzaiw = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.miraik = New System.Windows.Forms.Label()
        Me.genzaik = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.mirais = New System.Windows.Forms.Label()
        Me.genzais = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.miraim = New System.Windows.Forms.Label()
        Me.genzaim = New System.Windows.Forms.Label()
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
        'youkaku
        '
        Me.youkaku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.youkaku.Location = New System.Drawing.Point(27, 59)
        Me.youkaku.Name = "youkaku"
        Me.youkaku.Size = New System.Drawing.Size(140, 89)
        Me.youkaku.TabIndex = 56
        Me.youkaku.Text = "溶鉱炉拡張実行"
        Me.youkaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'genzaiY
        '
        Me.genzaiY.Font = New System.Drawing.Font("ＭＳ 明朝", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.genzaiY.Location = New System.Drawing.Point(569, 64)
        Me.genzaiY.Name = "genzaiY"
        Me.genzaiY.Size = New System.Drawing.Size(210, 23)
        Me.genzaiY.TabIndex = 60
        Me.genzaiY.Text = "小規模エーテル溶鉱炉"
        Me.genzaiY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'miraiY
        '
        Me.miraiY.Font = New System.Drawing.Font("ＭＳ 明朝", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.miraiY.Location = New System.Drawing.Point(569, 130)
        Me.miraiY.Name = "miraiY"
        Me.miraiY.Size = New System.Drawing.Size(210, 23)
        Me.miraiY.TabIndex = 61
        Me.miraiY.Text = "中規模溶鉱炉"
        Me.miraiY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(573, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(206, 23)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "↓"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(431, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 23)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "→"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ymijihi
        '
        Me.ymijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ymijihi.Location = New System.Drawing.Point(461, 92)
        Me.ymijihi.Name = "ymijihi"
        Me.ymijihi.Size = New System.Drawing.Size(86, 23)
        Me.ymijihi.TabIndex = 64
        Me.ymijihi.Text = "200"
        Me.ymijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ygijihi
        '
        Me.ygijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ygijihi.Location = New System.Drawing.Point(339, 92)
        Me.ygijihi.Name = "ygijihi"
        Me.ygijihi.Size = New System.Drawing.Size(86, 23)
        Me.ygijihi.TabIndex = 63
        Me.ygijihi.Text = "100"
        Me.ygijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(569, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 23)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "現在の設備と拡張後"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(324, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(239, 23)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "維持費"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(198, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "拡張費"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ycost
        '
        Me.Ycost.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ycost.Location = New System.Drawing.Point(198, 92)
        Me.Ycost.Name = "Ycost"
        Me.Ycost.Size = New System.Drawing.Size(120, 23)
        Me.Ycost.TabIndex = 69
        Me.Ycost.Text = "10000"
        Me.Ycost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(18, 388)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(162, 5)
        Me.Label10.TabIndex = 97
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(18, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(162, 5)
        Me.Label16.TabIndex = 96
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(175, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(5, 361)
        Me.Label17.TabIndex = 95
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(16, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 356)
        Me.Label18.TabIndex = 94
        '
        'bukikaku
        '
        Me.bukikaku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukikaku.Location = New System.Drawing.Point(27, 173)
        Me.bukikaku.Name = "bukikaku"
        Me.bukikaku.Size = New System.Drawing.Size(144, 23)
        Me.bukikaku.TabIndex = 98
        Me.bukikaku.Text = "武器倉庫拡張"
        Me.bukikaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'koukaku
        '
        Me.koukaku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.koukaku.Location = New System.Drawing.Point(27, 211)
        Me.koukaku.Name = "koukaku"
        Me.koukaku.Size = New System.Drawing.Size(144, 23)
        Me.koukaku.TabIndex = 99
        Me.koukaku.Text = "鉱石倉庫拡張"
        Me.koukaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sokaku
        '
        Me.sokaku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sokaku.Location = New System.Drawing.Point(27, 249)
        Me.sokaku.Name = "sokaku"
        Me.sokaku.Size = New System.Drawing.Size(144, 23)
        Me.sokaku.TabIndex = 100
        Me.sokaku.Text = "素材倉庫拡張"
        Me.sokaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tanakaku
        '
        Me.tanakaku.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tanakaku.Location = New System.Drawing.Point(27, 287)
        Me.tanakaku.Name = "tanakaku"
        Me.tanakaku.Size = New System.Drawing.Size(144, 23)
        Me.tanakaku.TabIndex = 101
        Me.tanakaku.Text = "店の売棚拡張"
        Me.tanakaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wcost
        '
        Me.Wcost.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Wcost.Location = New System.Drawing.Point(198, 173)
        Me.Wcost.Name = "Wcost"
        Me.Wcost.Size = New System.Drawing.Size(120, 23)
        Me.Wcost.TabIndex = 102
        Me.Wcost.Text = "5000"
        Me.Wcost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kcost
        '
        Me.Kcost.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kcost.Location = New System.Drawing.Point(198, 211)
        Me.Kcost.Name = "Kcost"
        Me.Kcost.Size = New System.Drawing.Size(120, 23)
        Me.Kcost.TabIndex = 103
        Me.Kcost.Text = "5000"
        Me.Kcost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Scost
        '
        Me.Scost.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Scost.Location = New System.Drawing.Point(198, 249)
        Me.Scost.Name = "Scost"
        Me.Scost.Size = New System.Drawing.Size(120, 23)
        Me.Scost.TabIndex = 104
        Me.Scost.Text = "5000"
        Me.Scost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mcost
        '
        Me.Mcost.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mcost.Location = New System.Drawing.Point(198, 287)
        Me.Mcost.Name = "Mcost"
        Me.Mcost.Size = New System.Drawing.Size(120, 23)
        Me.Mcost.TabIndex = 105
        Me.Mcost.Text = "5000"
        Me.Mcost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(431, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 23)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "→"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wmijihi
        '
        Me.wmijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.wmijihi.Location = New System.Drawing.Point(461, 173)
        Me.wmijihi.Name = "wmijihi"
        Me.wmijihi.Size = New System.Drawing.Size(86, 23)
        Me.wmijihi.TabIndex = 107
        Me.wmijihi.Text = "40"
        Me.wmijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wgijihi
        '
        Me.wgijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.wgijihi.Location = New System.Drawing.Point(339, 173)
        Me.wgijihi.Name = "wgijihi"
        Me.wgijihi.Size = New System.Drawing.Size(86, 23)
        Me.wgijihi.TabIndex = 106
        Me.wgijihi.Text = "30"
        Me.wgijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(431, 211)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 23)
        Me.Label14.TabIndex = 111
        Me.Label14.Text = "→"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kmijihi
        '
        Me.kmijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kmijihi.Location = New System.Drawing.Point(461, 211)
        Me.kmijihi.Name = "kmijihi"
        Me.kmijihi.Size = New System.Drawing.Size(86, 23)
        Me.kmijihi.TabIndex = 110
        Me.kmijihi.Text = "30"
        Me.kmijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kgijihi
        '
        Me.kgijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kgijihi.Location = New System.Drawing.Point(339, 211)
        Me.kgijihi.Name = "kgijihi"
        Me.kgijihi.Size = New System.Drawing.Size(86, 23)
        Me.kgijihi.TabIndex = 109
        Me.kgijihi.Text = "20"
        Me.kgijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(431, 249)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 23)
        Me.Label20.TabIndex = 114
        Me.Label20.Text = "→"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'smijihi
        '
        Me.smijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.smijihi.Location = New System.Drawing.Point(461, 249)
        Me.smijihi.Name = "smijihi"
        Me.smijihi.Size = New System.Drawing.Size(86, 23)
        Me.smijihi.TabIndex = 113
        Me.smijihi.Text = "30"
        Me.smijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sgijihi
        '
        Me.sgijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sgijihi.Location = New System.Drawing.Point(339, 249)
        Me.sgijihi.Name = "sgijihi"
        Me.sgijihi.Size = New System.Drawing.Size(86, 23)
        Me.sgijihi.TabIndex = 112
        Me.sgijihi.Text = "20"
        Me.sgijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(431, 287)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 23)
        Me.Label23.TabIndex = 117
        Me.Label23.Text = "→"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mmijihi
        '
        Me.mmijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mmijihi.Location = New System.Drawing.Point(461, 287)
        Me.mmijihi.Name = "mmijihi"
        Me.mmijihi.Size = New System.Drawing.Size(86, 23)
        Me.mmijihi.TabIndex = 116
        Me.mmijihi.Text = "30"
        Me.mmijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mgijihi
        '
        Me.mgijihi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mgijihi.Location = New System.Drawing.Point(339, 287)
        Me.mgijihi.Name = "mgijihi"
        Me.mgijihi.Size = New System.Drawing.Size(86, 23)
        Me.mgijihi.TabIndex = 115
        Me.mgijihi.Text = "20"
        Me.mgijihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(663, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 23)
        Me.Label26.TabIndex = 120
        Me.Label26.Text = "→"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'miraiw
        '
        Me.miraiw.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.miraiw.Location = New System.Drawing.Point(693, 173)
        Me.miraiw.Name = "miraiw"
        Me.miraiw.Size = New System.Drawing.Size(49, 23)
        Me.miraiw.TabIndex = 119
        Me.miraiw.Text = "4"
        Me.miraiw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'genzaiw
        '
        Me.genzaiw.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.genzaiw.Location = New System.Drawing.Point(611, 173)
        Me.genzaiw.Name = "genzaiw"
        Me.genzaiw.Size = New System.Drawing.Size(46, 23)
        Me.genzaiw.TabIndex = 118
        Me.genzaiw.Text = "3"
        Me.genzaiw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(663, 211)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 23)
        Me.Label29.TabIndex = 123
        Me.Label29.Text = "→"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'miraik
        '
        Me.miraik.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.miraik.Location = New System.Drawing.Point(693, 211)
        Me.miraik.Name = "miraik"
        Me.miraik.Size = New System.Drawing.Size(49, 23)
        Me.miraik.TabIndex = 122
        Me.miraik.Text = "3"
        Me.miraik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'genzaik
        '
        Me.genzaik.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.genzaik.Location = New System.Drawing.Point(611, 211)
        Me.genzaik.Name = "genzaik"
        Me.genzaik.Size = New System.Drawing.Size(46, 23)
        Me.genzaik.TabIndex = 121
        Me.genzaik.Text = "2"
        Me.genzaik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(663, 249)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 23)
        Me.Label32.TabIndex = 126
        Me.Label32.Text = "→"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mirais
        '
        Me.mirais.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mirais.Location = New System.Drawing.Point(693, 249)
        Me.mirais.Name = "mirais"
        Me.mirais.Size = New System.Drawing.Size(49, 23)
        Me.mirais.TabIndex = 125
        Me.mirais.Text = "3"
        Me.mirais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'genzais
        '
        Me.genzais.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.genzais.Location = New System.Drawing.Point(611, 249)
        Me.genzais.Name = "genzais"
        Me.genzais.Size = New System.Drawing.Size(46, 23)
        Me.genzais.TabIndex = 124
        Me.genzais.Text = "2"
        Me.genzais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(663, 287)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 23)
        Me.Label35.TabIndex = 129
        Me.Label35.Text = "→"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'miraim
        '
        Me.miraim.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.miraim.Location = New System.Drawing.Point(693, 287)
        Me.miraim.Name = "miraim"
        Me.miraim.Size = New System.Drawing.Size(49, 23)
        Me.miraim.TabIndex = 128
        Me.miraim.Text = "3"
        Me.miraim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'genzaim
        '
        Me.genzaim.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.genzaim.Location = New System.Drawing.Point(611, 287)
        Me.genzaim.Name = "genzaim"
        Me.genzaim.Size = New System.Drawing.Size(46, 23)
        Me.genzaim.TabIndex = 127
        Me.genzaim.Text = "2"
        Me.genzaim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.Location = New System.Drawing.Point(27, 341)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(144, 23)
        Me.cancel.TabIndex = 130
        Me.cancel.Text = "戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ssikin
        '
        Me.Ssikin.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ssikin.Location = New System.Drawing.Point(293, 341)
        Me.Ssikin.Name = "Ssikin"
        Me.Ssikin.Size = New System.Drawing.Size(270, 23)
        Me.Ssikin.TabIndex = 132
        Me.Ssikin.Text = "-20000"
        Me.Ssikin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(230, 341)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 23)
        Me.Label12.TabIndex = 131
        Me.Label12.Text = "資金"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'kakutyo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Ssikin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.miraim)
        Me.Controls.Add(Me.genzaim)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.mirais)
        Me.Controls.Add(Me.genzais)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.miraik)
        Me.Controls.Add(Me.genzaik)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.miraiw)
        Me.Controls.Add(Me.genzaiw)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.mmijihi)
        Me.Controls.Add(Me.mgijihi)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.smijihi)
        Me.Controls.Add(Me.sgijihi)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.kmijihi)
        Me.Controls.Add(Me.kgijihi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.wmijihi)
        Me.Controls.Add(Me.wgijihi)
        Me.Controls.Add(Me.Mcost)
        Me.Controls.Add(Me.Scost)
        Me.Controls.Add(Me.Kcost)
        Me.Controls.Add(Me.Wcost)
        Me.Controls.Add(Me.tanakaku)
        Me.Controls.Add(Me.sokaku)
        Me.Controls.Add(Me.koukaku)
        Me.Controls.Add(Me.bukikaku)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Ycost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ymijihi)
        Me.Controls.Add(Me.ygijihi)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.miraiY)
        Me.Controls.Add(Me.genzaiY)
        Me.Controls.Add(Me.youkaku)
        Me.Controls.Add(Me.help)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "kakutyo"
        Me.Text = "施設拡張"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents youkaku As System.Windows.Forms.Label
    Friend WithEvents genzaiY As System.Windows.Forms.Label
    Friend WithEvents miraiY As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ymijihi As System.Windows.Forms.Label
    Friend WithEvents ygijihi As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ycost As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents bukikaku As System.Windows.Forms.Label
    Friend WithEvents koukaku As System.Windows.Forms.Label
    Friend WithEvents sokaku As System.Windows.Forms.Label
    Friend WithEvents tanakaku As System.Windows.Forms.Label
    Friend WithEvents Wcost As System.Windows.Forms.Label
    Friend WithEvents Kcost As System.Windows.Forms.Label
    Friend WithEvents Scost As System.Windows.Forms.Label
    Friend WithEvents Mcost As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents wmijihi As System.Windows.Forms.Label
    Friend WithEvents wgijihi As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents kmijihi As System.Windows.Forms.Label
    Friend WithEvents kgijihi As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents smijihi As System.Windows.Forms.Label
    Friend WithEvents sgijihi As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents mmijihi As System.Windows.Forms.Label
    Friend WithEvents mgijihi As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents miraiw As System.Windows.Forms.Label
    Friend WithEvents genzaiw As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents miraik As System.Windows.Forms.Label
    Friend WithEvents genzaik As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents mirais As System.Windows.Forms.Label
    Friend WithEvents genzais As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents miraim As System.Windows.Forms.Label
    Friend WithEvents genzaim As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents Ssikin As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
