<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sozaiko1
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
        Me.so15 = New System.Windows.Forms.Label
        Me.so14 = New System.Windows.Forms.Label
        Me.so13 = New System.Windows.Forms.Label
        Me.so12 = New System.Windows.Forms.Label
        Me.so11 = New System.Windows.Forms.Label
        Me.so10 = New System.Windows.Forms.Label
        Me.so9 = New System.Windows.Forms.Label
        Me.so8 = New System.Windows.Forms.Label
        Me.so7 = New System.Windows.Forms.Label
        Me.so6 = New System.Windows.Forms.Label
        Me.so5 = New System.Windows.Forms.Label
        Me.so4 = New System.Windows.Forms.Label
        Me.so3 = New System.Windows.Forms.Label
        Me.so2 = New System.Windows.Forms.Label
        Me.so1 = New System.Windows.Forms.Label
        Me.so0 = New System.Windows.Forms.Label
        Me.kcancel = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.ko0 = New System.Windows.Forms.Label
        Me.ko1 = New System.Windows.Forms.Label
        Me.ko2 = New System.Windows.Forms.Label
        Me.ko3 = New System.Windows.Forms.Label
        Me.ko4 = New System.Windows.Forms.Label
        Me.ko5 = New System.Windows.Forms.Label
        Me.ko6 = New System.Windows.Forms.Label
        Me.ko7 = New System.Windows.Forms.Label
        Me.ko8 = New System.Windows.Forms.Label
        Me.ko9 = New System.Windows.Forms.Label
        Me.ko10 = New System.Windows.Forms.Label
        Me.ko11 = New System.Windows.Forms.Label
        Me.ko12 = New System.Windows.Forms.Label
        Me.ko13 = New System.Windows.Forms.Label
        Me.ko14 = New System.Windows.Forms.Label
        Me.ko15 = New System.Windows.Forms.Label
        Me.poi = New System.Windows.Forms.Label
        Me.scancel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'so15
        '
        Me.so15.AllowDrop = True
        Me.so15.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so15.ForeColor = System.Drawing.Color.White
        Me.so15.Location = New System.Drawing.Point(442, 306)
        Me.so15.Name = "so15"
        Me.so15.Size = New System.Drawing.Size(270, 23)
        Me.so15.TabIndex = 80
        Me.so15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so15.Visible = False
        '
        'so14
        '
        Me.so14.AllowDrop = True
        Me.so14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so14.ForeColor = System.Drawing.Color.White
        Me.so14.Location = New System.Drawing.Point(442, 268)
        Me.so14.Name = "so14"
        Me.so14.Size = New System.Drawing.Size(270, 23)
        Me.so14.TabIndex = 79
        Me.so14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so14.Visible = False
        '
        'so13
        '
        Me.so13.AllowDrop = True
        Me.so13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so13.ForeColor = System.Drawing.Color.White
        Me.so13.Location = New System.Drawing.Point(442, 230)
        Me.so13.Name = "so13"
        Me.so13.Size = New System.Drawing.Size(270, 23)
        Me.so13.TabIndex = 78
        Me.so13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so13.Visible = False
        '
        'so12
        '
        Me.so12.AllowDrop = True
        Me.so12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so12.ForeColor = System.Drawing.Color.White
        Me.so12.Location = New System.Drawing.Point(442, 192)
        Me.so12.Name = "so12"
        Me.so12.Size = New System.Drawing.Size(270, 23)
        Me.so12.TabIndex = 77
        Me.so12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so12.Visible = False
        '
        'so11
        '
        Me.so11.AllowDrop = True
        Me.so11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so11.ForeColor = System.Drawing.Color.White
        Me.so11.Location = New System.Drawing.Point(442, 154)
        Me.so11.Name = "so11"
        Me.so11.Size = New System.Drawing.Size(270, 23)
        Me.so11.TabIndex = 76
        Me.so11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so11.Visible = False
        '
        'so10
        '
        Me.so10.AllowDrop = True
        Me.so10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so10.ForeColor = System.Drawing.Color.White
        Me.so10.Location = New System.Drawing.Point(442, 116)
        Me.so10.Name = "so10"
        Me.so10.Size = New System.Drawing.Size(270, 23)
        Me.so10.TabIndex = 75
        Me.so10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so10.Visible = False
        '
        'so9
        '
        Me.so9.AllowDrop = True
        Me.so9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so9.ForeColor = System.Drawing.Color.White
        Me.so9.Location = New System.Drawing.Point(442, 78)
        Me.so9.Name = "so9"
        Me.so9.Size = New System.Drawing.Size(270, 23)
        Me.so9.TabIndex = 74
        Me.so9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so9.Visible = False
        '
        'so8
        '
        Me.so8.AllowDrop = True
        Me.so8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so8.ForeColor = System.Drawing.Color.White
        Me.so8.Location = New System.Drawing.Point(442, 40)
        Me.so8.Name = "so8"
        Me.so8.Size = New System.Drawing.Size(270, 23)
        Me.so8.TabIndex = 73
        Me.so8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so8.Visible = False
        '
        'so7
        '
        Me.so7.AllowDrop = True
        Me.so7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so7.ForeColor = System.Drawing.Color.White
        Me.so7.Location = New System.Drawing.Point(79, 306)
        Me.so7.Name = "so7"
        Me.so7.Size = New System.Drawing.Size(270, 23)
        Me.so7.TabIndex = 72
        Me.so7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so7.Visible = False
        '
        'so6
        '
        Me.so6.AllowDrop = True
        Me.so6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so6.ForeColor = System.Drawing.Color.White
        Me.so6.Location = New System.Drawing.Point(79, 268)
        Me.so6.Name = "so6"
        Me.so6.Size = New System.Drawing.Size(270, 23)
        Me.so6.TabIndex = 71
        Me.so6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so6.Visible = False
        '
        'so5
        '
        Me.so5.AllowDrop = True
        Me.so5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so5.ForeColor = System.Drawing.Color.White
        Me.so5.Location = New System.Drawing.Point(79, 230)
        Me.so5.Name = "so5"
        Me.so5.Size = New System.Drawing.Size(270, 23)
        Me.so5.TabIndex = 70
        Me.so5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so5.Visible = False
        '
        'so4
        '
        Me.so4.AllowDrop = True
        Me.so4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so4.ForeColor = System.Drawing.Color.White
        Me.so4.Location = New System.Drawing.Point(79, 192)
        Me.so4.Name = "so4"
        Me.so4.Size = New System.Drawing.Size(270, 23)
        Me.so4.TabIndex = 69
        Me.so4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so4.Visible = False
        '
        'so3
        '
        Me.so3.AllowDrop = True
        Me.so3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so3.ForeColor = System.Drawing.Color.White
        Me.so3.Location = New System.Drawing.Point(79, 154)
        Me.so3.Name = "so3"
        Me.so3.Size = New System.Drawing.Size(270, 23)
        Me.so3.TabIndex = 68
        Me.so3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so3.Visible = False
        '
        'so2
        '
        Me.so2.AllowDrop = True
        Me.so2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so2.ForeColor = System.Drawing.Color.White
        Me.so2.Location = New System.Drawing.Point(79, 116)
        Me.so2.Name = "so2"
        Me.so2.Size = New System.Drawing.Size(270, 23)
        Me.so2.TabIndex = 67
        Me.so2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.so2.Visible = False
        '
        'so1
        '
        Me.so1.AllowDrop = True
        Me.so1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so1.ForeColor = System.Drawing.Color.White
        Me.so1.Location = New System.Drawing.Point(79, 78)
        Me.so1.Name = "so1"
        Me.so1.Size = New System.Drawing.Size(270, 23)
        Me.so1.TabIndex = 66
        Me.so1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'so0
        '
        Me.so0.AllowDrop = True
        Me.so0.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.so0.ForeColor = System.Drawing.Color.White
        Me.so0.Location = New System.Drawing.Point(79, 40)
        Me.so0.Name = "so0"
        Me.so0.Size = New System.Drawing.Size(270, 23)
        Me.so0.TabIndex = 65
        Me.so0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kcancel
        '
        Me.kcancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kcancel.ForeColor = System.Drawing.Color.White
        Me.kcancel.Location = New System.Drawing.Point(495, 364)
        Me.kcancel.Name = "kcancel"
        Me.kcancel.Size = New System.Drawing.Size(270, 23)
        Me.kcancel.TabIndex = 64
        Me.kcancel.Text = "鍛冶場に戻る"
        Me.kcancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.help.TabIndex = 63
        Me.help.TabStop = False
        '
        'ko0
        '
        Me.ko0.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko0.ForeColor = System.Drawing.Color.White
        Me.ko0.Location = New System.Drawing.Point(355, 40)
        Me.ko0.Name = "ko0"
        Me.ko0.Size = New System.Drawing.Size(32, 23)
        Me.ko0.TabIndex = 81
        Me.ko0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko1
        '
        Me.ko1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko1.ForeColor = System.Drawing.Color.White
        Me.ko1.Location = New System.Drawing.Point(355, 78)
        Me.ko1.Name = "ko1"
        Me.ko1.Size = New System.Drawing.Size(32, 23)
        Me.ko1.TabIndex = 82
        Me.ko1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko2
        '
        Me.ko2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko2.ForeColor = System.Drawing.Color.White
        Me.ko2.Location = New System.Drawing.Point(355, 116)
        Me.ko2.Name = "ko2"
        Me.ko2.Size = New System.Drawing.Size(32, 23)
        Me.ko2.TabIndex = 83
        Me.ko2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko3
        '
        Me.ko3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko3.ForeColor = System.Drawing.Color.White
        Me.ko3.Location = New System.Drawing.Point(355, 154)
        Me.ko3.Name = "ko3"
        Me.ko3.Size = New System.Drawing.Size(32, 23)
        Me.ko3.TabIndex = 84
        Me.ko3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko4
        '
        Me.ko4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko4.ForeColor = System.Drawing.Color.White
        Me.ko4.Location = New System.Drawing.Point(355, 192)
        Me.ko4.Name = "ko4"
        Me.ko4.Size = New System.Drawing.Size(32, 23)
        Me.ko4.TabIndex = 85
        Me.ko4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko5
        '
        Me.ko5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko5.ForeColor = System.Drawing.Color.White
        Me.ko5.Location = New System.Drawing.Point(355, 230)
        Me.ko5.Name = "ko5"
        Me.ko5.Size = New System.Drawing.Size(32, 23)
        Me.ko5.TabIndex = 86
        Me.ko5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko6
        '
        Me.ko6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko6.ForeColor = System.Drawing.Color.White
        Me.ko6.Location = New System.Drawing.Point(355, 268)
        Me.ko6.Name = "ko6"
        Me.ko6.Size = New System.Drawing.Size(32, 23)
        Me.ko6.TabIndex = 87
        Me.ko6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko7
        '
        Me.ko7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko7.ForeColor = System.Drawing.Color.White
        Me.ko7.Location = New System.Drawing.Point(355, 306)
        Me.ko7.Name = "ko7"
        Me.ko7.Size = New System.Drawing.Size(32, 23)
        Me.ko7.TabIndex = 88
        Me.ko7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko8
        '
        Me.ko8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko8.ForeColor = System.Drawing.Color.White
        Me.ko8.Location = New System.Drawing.Point(718, 40)
        Me.ko8.Name = "ko8"
        Me.ko8.Size = New System.Drawing.Size(32, 23)
        Me.ko8.TabIndex = 89
        Me.ko8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko9
        '
        Me.ko9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko9.ForeColor = System.Drawing.Color.White
        Me.ko9.Location = New System.Drawing.Point(718, 78)
        Me.ko9.Name = "ko9"
        Me.ko9.Size = New System.Drawing.Size(32, 23)
        Me.ko9.TabIndex = 90
        Me.ko9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko10
        '
        Me.ko10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko10.ForeColor = System.Drawing.Color.White
        Me.ko10.Location = New System.Drawing.Point(718, 116)
        Me.ko10.Name = "ko10"
        Me.ko10.Size = New System.Drawing.Size(32, 23)
        Me.ko10.TabIndex = 91
        Me.ko10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko11
        '
        Me.ko11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko11.ForeColor = System.Drawing.Color.White
        Me.ko11.Location = New System.Drawing.Point(718, 154)
        Me.ko11.Name = "ko11"
        Me.ko11.Size = New System.Drawing.Size(32, 23)
        Me.ko11.TabIndex = 92
        Me.ko11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko12
        '
        Me.ko12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko12.ForeColor = System.Drawing.Color.White
        Me.ko12.Location = New System.Drawing.Point(718, 192)
        Me.ko12.Name = "ko12"
        Me.ko12.Size = New System.Drawing.Size(32, 23)
        Me.ko12.TabIndex = 93
        Me.ko12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko13
        '
        Me.ko13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko13.ForeColor = System.Drawing.Color.White
        Me.ko13.Location = New System.Drawing.Point(718, 230)
        Me.ko13.Name = "ko13"
        Me.ko13.Size = New System.Drawing.Size(32, 23)
        Me.ko13.TabIndex = 94
        Me.ko13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko14
        '
        Me.ko14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko14.ForeColor = System.Drawing.Color.White
        Me.ko14.Location = New System.Drawing.Point(718, 268)
        Me.ko14.Name = "ko14"
        Me.ko14.Size = New System.Drawing.Size(32, 23)
        Me.ko14.TabIndex = 95
        Me.ko14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ko15
        '
        Me.ko15.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ko15.ForeColor = System.Drawing.Color.White
        Me.ko15.Location = New System.Drawing.Point(718, 306)
        Me.ko15.Name = "ko15"
        Me.ko15.Size = New System.Drawing.Size(32, 23)
        Me.ko15.TabIndex = 96
        Me.ko15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'poi
        '
        Me.poi.AllowDrop = True
        Me.poi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.poi.ForeColor = System.Drawing.Color.White
        Me.poi.Location = New System.Drawing.Point(306, 364)
        Me.poi.Name = "poi"
        Me.poi.Size = New System.Drawing.Size(183, 23)
        Me.poi.TabIndex = 98
        Me.poi.Text = "捨てる"
        Me.poi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'scancel
        '
        Me.scancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.scancel.ForeColor = System.Drawing.Color.White
        Me.scancel.Location = New System.Drawing.Point(30, 364)
        Me.scancel.Name = "scancel"
        Me.scancel.Size = New System.Drawing.Size(270, 23)
        Me.scancel.TabIndex = 97
        Me.scancel.Text = "倉庫メニューに戻る"
        Me.scancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sozaiko1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.poi)
        Me.Controls.Add(Me.scancel)
        Me.Controls.Add(Me.ko15)
        Me.Controls.Add(Me.ko14)
        Me.Controls.Add(Me.ko13)
        Me.Controls.Add(Me.ko12)
        Me.Controls.Add(Me.ko11)
        Me.Controls.Add(Me.ko10)
        Me.Controls.Add(Me.ko9)
        Me.Controls.Add(Me.ko8)
        Me.Controls.Add(Me.ko7)
        Me.Controls.Add(Me.ko6)
        Me.Controls.Add(Me.ko5)
        Me.Controls.Add(Me.ko4)
        Me.Controls.Add(Me.ko3)
        Me.Controls.Add(Me.ko2)
        Me.Controls.Add(Me.ko1)
        Me.Controls.Add(Me.ko0)
        Me.Controls.Add(Me.so15)
        Me.Controls.Add(Me.so14)
        Me.Controls.Add(Me.so13)
        Me.Controls.Add(Me.so12)
        Me.Controls.Add(Me.so11)
        Me.Controls.Add(Me.so10)
        Me.Controls.Add(Me.so9)
        Me.Controls.Add(Me.so8)
        Me.Controls.Add(Me.so7)
        Me.Controls.Add(Me.so6)
        Me.Controls.Add(Me.so5)
        Me.Controls.Add(Me.so4)
        Me.Controls.Add(Me.so3)
        Me.Controls.Add(Me.so2)
        Me.Controls.Add(Me.so1)
        Me.Controls.Add(Me.so0)
        Me.Controls.Add(Me.kcancel)
        Me.Controls.Add(Me.help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "sozaiko1"
        Me.Text = "素材倉庫"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents so15 As System.Windows.Forms.Label
    Friend WithEvents so14 As System.Windows.Forms.Label
    Friend WithEvents so13 As System.Windows.Forms.Label
    Friend WithEvents so12 As System.Windows.Forms.Label
    Friend WithEvents so11 As System.Windows.Forms.Label
    Friend WithEvents so10 As System.Windows.Forms.Label
    Friend WithEvents so9 As System.Windows.Forms.Label
    Friend WithEvents so8 As System.Windows.Forms.Label
    Friend WithEvents so7 As System.Windows.Forms.Label
    Friend WithEvents so6 As System.Windows.Forms.Label
    Friend WithEvents so5 As System.Windows.Forms.Label
    Friend WithEvents so4 As System.Windows.Forms.Label
    Friend WithEvents so3 As System.Windows.Forms.Label
    Friend WithEvents so2 As System.Windows.Forms.Label
    Friend WithEvents so1 As System.Windows.Forms.Label
    Friend WithEvents so0 As System.Windows.Forms.Label
    Friend WithEvents kcancel As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents ko0 As System.Windows.Forms.Label
    Friend WithEvents ko1 As System.Windows.Forms.Label
    Friend WithEvents ko2 As System.Windows.Forms.Label
    Friend WithEvents ko3 As System.Windows.Forms.Label
    Friend WithEvents ko4 As System.Windows.Forms.Label
    Friend WithEvents ko5 As System.Windows.Forms.Label
    Friend WithEvents ko6 As System.Windows.Forms.Label
    Friend WithEvents ko7 As System.Windows.Forms.Label
    Friend WithEvents ko8 As System.Windows.Forms.Label
    Friend WithEvents ko9 As System.Windows.Forms.Label
    Friend WithEvents ko10 As System.Windows.Forms.Label
    Friend WithEvents ko11 As System.Windows.Forms.Label
    Friend WithEvents ko12 As System.Windows.Forms.Label
    Friend WithEvents ko13 As System.Windows.Forms.Label
    Friend WithEvents ko14 As System.Windows.Forms.Label
    Friend WithEvents ko15 As System.Windows.Forms.Label
    Friend WithEvents poi As System.Windows.Forms.Label
    Friend WithEvents scancel As System.Windows.Forms.Label
End Class
