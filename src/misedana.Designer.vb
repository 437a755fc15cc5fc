<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class misedana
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
        Me.busou = New System.Windows.Forms.Label
        Me.Mkati15 = New System.Windows.Forms.Label
        Me.Mkati14 = New System.Windows.Forms.Label
        Me.Mkati13 = New System.Windows.Forms.Label
        Me.Mkati12 = New System.Windows.Forms.Label
        Me.Mkati11 = New System.Windows.Forms.Label
        Me.Mkati10 = New System.Windows.Forms.Label
        Me.Mkati9 = New System.Windows.Forms.Label
        Me.Mkati8 = New System.Windows.Forms.Label
        Me.Mkati7 = New System.Windows.Forms.Label
        Me.Mkati6 = New System.Windows.Forms.Label
        Me.Mkati5 = New System.Windows.Forms.Label
        Me.Mkati4 = New System.Windows.Forms.Label
        Me.Mkati3 = New System.Windows.Forms.Label
        Me.Mkati2 = New System.Windows.Forms.Label
        Me.Mkati1 = New System.Windows.Forms.Label
        Me.Mkati0 = New System.Windows.Forms.Label
        Me.poi = New System.Windows.Forms.Label
        Me.Mbuki15 = New System.Windows.Forms.Label
        Me.Mbuki14 = New System.Windows.Forms.Label
        Me.Mbuki13 = New System.Windows.Forms.Label
        Me.Mbuki12 = New System.Windows.Forms.Label
        Me.Mbuki11 = New System.Windows.Forms.Label
        Me.Mbuki10 = New System.Windows.Forms.Label
        Me.Mbuki9 = New System.Windows.Forms.Label
        Me.Mbuki8 = New System.Windows.Forms.Label
        Me.Mbuki7 = New System.Windows.Forms.Label
        Me.Mbuki6 = New System.Windows.Forms.Label
        Me.Mbuki5 = New System.Windows.Forms.Label
        Me.Mbuki4 = New System.Windows.Forms.Label
        Me.Mbuki3 = New System.Windows.Forms.Label
        Me.Mbuki2 = New System.Windows.Forms.Label
        Me.Mbuki1 = New System.Windows.Forms.Label
        Me.Mbuki0 = New System.Windows.Forms.Label
        Me.cancel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Cursor = System.Windows.Forms.Cursors.Default
        Me.help.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(13, 411)
        Me.help.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(766, 142)
        Me.help.TabIndex = 11
        Me.help.TabStop = False
        '
        'busou
        '
        Me.busou.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.busou.ForeColor = System.Drawing.Color.White
        Me.busou.Location = New System.Drawing.Point(491, 364)
        Me.busou.Name = "busou"
        Me.busou.Size = New System.Drawing.Size(270, 23)
        Me.busou.TabIndex = 151
        Me.busou.Text = "武器倉庫に戻る"
        Me.busou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati15
        '
        Me.Mkati15.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati15.ForeColor = System.Drawing.Color.White
        Me.Mkati15.Location = New System.Drawing.Point(673, 301)
        Me.Mkati15.Name = "Mkati15"
        Me.Mkati15.Size = New System.Drawing.Size(103, 23)
        Me.Mkati15.TabIndex = 150
        Me.Mkati15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati14
        '
        Me.Mkati14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati14.ForeColor = System.Drawing.Color.White
        Me.Mkati14.Location = New System.Drawing.Point(673, 263)
        Me.Mkati14.Name = "Mkati14"
        Me.Mkati14.Size = New System.Drawing.Size(103, 23)
        Me.Mkati14.TabIndex = 149
        Me.Mkati14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati13
        '
        Me.Mkati13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati13.ForeColor = System.Drawing.Color.White
        Me.Mkati13.Location = New System.Drawing.Point(673, 225)
        Me.Mkati13.Name = "Mkati13"
        Me.Mkati13.Size = New System.Drawing.Size(103, 23)
        Me.Mkati13.TabIndex = 148
        Me.Mkati13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati12
        '
        Me.Mkati12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati12.ForeColor = System.Drawing.Color.White
        Me.Mkati12.Location = New System.Drawing.Point(673, 187)
        Me.Mkati12.Name = "Mkati12"
        Me.Mkati12.Size = New System.Drawing.Size(103, 23)
        Me.Mkati12.TabIndex = 147
        Me.Mkati12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati11
        '
        Me.Mkati11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati11.ForeColor = System.Drawing.Color.White
        Me.Mkati11.Location = New System.Drawing.Point(673, 149)
        Me.Mkati11.Name = "Mkati11"
        Me.Mkati11.Size = New System.Drawing.Size(103, 23)
        Me.Mkati11.TabIndex = 146
        Me.Mkati11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati10
        '
        Me.Mkati10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati10.ForeColor = System.Drawing.Color.White
        Me.Mkati10.Location = New System.Drawing.Point(673, 111)
        Me.Mkati10.Name = "Mkati10"
        Me.Mkati10.Size = New System.Drawing.Size(103, 23)
        Me.Mkati10.TabIndex = 145
        Me.Mkati10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati9
        '
        Me.Mkati9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati9.ForeColor = System.Drawing.Color.White
        Me.Mkati9.Location = New System.Drawing.Point(673, 73)
        Me.Mkati9.Name = "Mkati9"
        Me.Mkati9.Size = New System.Drawing.Size(103, 23)
        Me.Mkati9.TabIndex = 144
        Me.Mkati9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati8
        '
        Me.Mkati8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati8.ForeColor = System.Drawing.Color.White
        Me.Mkati8.Location = New System.Drawing.Point(673, 35)
        Me.Mkati8.Name = "Mkati8"
        Me.Mkati8.Size = New System.Drawing.Size(103, 23)
        Me.Mkati8.TabIndex = 143
        Me.Mkati8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati7
        '
        Me.Mkati7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati7.ForeColor = System.Drawing.Color.White
        Me.Mkati7.Location = New System.Drawing.Point(288, 301)
        Me.Mkati7.Name = "Mkati7"
        Me.Mkati7.Size = New System.Drawing.Size(103, 23)
        Me.Mkati7.TabIndex = 142
        Me.Mkati7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati6
        '
        Me.Mkati6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati6.ForeColor = System.Drawing.Color.White
        Me.Mkati6.Location = New System.Drawing.Point(288, 263)
        Me.Mkati6.Name = "Mkati6"
        Me.Mkati6.Size = New System.Drawing.Size(103, 23)
        Me.Mkati6.TabIndex = 141
        Me.Mkati6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati5
        '
        Me.Mkati5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati5.ForeColor = System.Drawing.Color.White
        Me.Mkati5.Location = New System.Drawing.Point(288, 225)
        Me.Mkati5.Name = "Mkati5"
        Me.Mkati5.Size = New System.Drawing.Size(103, 23)
        Me.Mkati5.TabIndex = 140
        Me.Mkati5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati4
        '
        Me.Mkati4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati4.ForeColor = System.Drawing.Color.White
        Me.Mkati4.Location = New System.Drawing.Point(288, 187)
        Me.Mkati4.Name = "Mkati4"
        Me.Mkati4.Size = New System.Drawing.Size(103, 23)
        Me.Mkati4.TabIndex = 139
        Me.Mkati4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati3
        '
        Me.Mkati3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati3.ForeColor = System.Drawing.Color.White
        Me.Mkati3.Location = New System.Drawing.Point(288, 149)
        Me.Mkati3.Name = "Mkati3"
        Me.Mkati3.Size = New System.Drawing.Size(103, 23)
        Me.Mkati3.TabIndex = 138
        Me.Mkati3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati2
        '
        Me.Mkati2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati2.ForeColor = System.Drawing.Color.White
        Me.Mkati2.Location = New System.Drawing.Point(288, 111)
        Me.Mkati2.Name = "Mkati2"
        Me.Mkati2.Size = New System.Drawing.Size(103, 23)
        Me.Mkati2.TabIndex = 137
        Me.Mkati2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati1
        '
        Me.Mkati1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati1.ForeColor = System.Drawing.Color.White
        Me.Mkati1.Location = New System.Drawing.Point(288, 73)
        Me.Mkati1.Name = "Mkati1"
        Me.Mkati1.Size = New System.Drawing.Size(103, 23)
        Me.Mkati1.TabIndex = 136
        Me.Mkati1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkati0
        '
        Me.Mkati0.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkati0.ForeColor = System.Drawing.Color.White
        Me.Mkati0.Location = New System.Drawing.Point(288, 35)
        Me.Mkati0.Name = "Mkati0"
        Me.Mkati0.Size = New System.Drawing.Size(103, 23)
        Me.Mkati0.TabIndex = 135
        Me.Mkati0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'poi
        '
        Me.poi.AllowDrop = True
        Me.poi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.poi.ForeColor = System.Drawing.Color.White
        Me.poi.Location = New System.Drawing.Point(302, 364)
        Me.poi.Name = "poi"
        Me.poi.Size = New System.Drawing.Size(183, 23)
        Me.poi.TabIndex = 134
        Me.poi.Text = "捨てる"
        Me.poi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mbuki15
        '
        Me.Mbuki15.AllowDrop = True
        Me.Mbuki15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki15.ForeColor = System.Drawing.Color.White
        Me.Mbuki15.Location = New System.Drawing.Point(397, 301)
        Me.Mbuki15.Name = "Mbuki15"
        Me.Mbuki15.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki15.TabIndex = 133
        Me.Mbuki15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki15.Visible = False
        '
        'Mbuki14
        '
        Me.Mbuki14.AllowDrop = True
        Me.Mbuki14.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki14.ForeColor = System.Drawing.Color.White
        Me.Mbuki14.Location = New System.Drawing.Point(397, 263)
        Me.Mbuki14.Name = "Mbuki14"
        Me.Mbuki14.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki14.TabIndex = 132
        Me.Mbuki14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki14.Visible = False
        '
        'Mbuki13
        '
        Me.Mbuki13.AllowDrop = True
        Me.Mbuki13.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki13.ForeColor = System.Drawing.Color.White
        Me.Mbuki13.Location = New System.Drawing.Point(397, 225)
        Me.Mbuki13.Name = "Mbuki13"
        Me.Mbuki13.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki13.TabIndex = 131
        Me.Mbuki13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki13.Visible = False
        '
        'Mbuki12
        '
        Me.Mbuki12.AllowDrop = True
        Me.Mbuki12.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki12.ForeColor = System.Drawing.Color.White
        Me.Mbuki12.Location = New System.Drawing.Point(397, 187)
        Me.Mbuki12.Name = "Mbuki12"
        Me.Mbuki12.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki12.TabIndex = 130
        Me.Mbuki12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki12.Visible = False
        '
        'Mbuki11
        '
        Me.Mbuki11.AllowDrop = True
        Me.Mbuki11.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki11.ForeColor = System.Drawing.Color.White
        Me.Mbuki11.Location = New System.Drawing.Point(397, 149)
        Me.Mbuki11.Name = "Mbuki11"
        Me.Mbuki11.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki11.TabIndex = 129
        Me.Mbuki11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki11.Visible = False
        '
        'Mbuki10
        '
        Me.Mbuki10.AllowDrop = True
        Me.Mbuki10.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki10.ForeColor = System.Drawing.Color.White
        Me.Mbuki10.Location = New System.Drawing.Point(397, 111)
        Me.Mbuki10.Name = "Mbuki10"
        Me.Mbuki10.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki10.TabIndex = 128
        Me.Mbuki10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki10.Visible = False
        '
        'Mbuki9
        '
        Me.Mbuki9.AllowDrop = True
        Me.Mbuki9.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki9.ForeColor = System.Drawing.Color.White
        Me.Mbuki9.Location = New System.Drawing.Point(397, 73)
        Me.Mbuki9.Name = "Mbuki9"
        Me.Mbuki9.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki9.TabIndex = 127
        Me.Mbuki9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki9.Visible = False
        '
        'Mbuki8
        '
        Me.Mbuki8.AllowDrop = True
        Me.Mbuki8.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki8.ForeColor = System.Drawing.Color.White
        Me.Mbuki8.Location = New System.Drawing.Point(397, 35)
        Me.Mbuki8.Name = "Mbuki8"
        Me.Mbuki8.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki8.TabIndex = 126
        Me.Mbuki8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki8.Visible = False
        '
        'Mbuki7
        '
        Me.Mbuki7.AllowDrop = True
        Me.Mbuki7.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki7.ForeColor = System.Drawing.Color.White
        Me.Mbuki7.Location = New System.Drawing.Point(12, 301)
        Me.Mbuki7.Name = "Mbuki7"
        Me.Mbuki7.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki7.TabIndex = 125
        Me.Mbuki7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki7.Visible = False
        '
        'Mbuki6
        '
        Me.Mbuki6.AllowDrop = True
        Me.Mbuki6.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki6.ForeColor = System.Drawing.Color.White
        Me.Mbuki6.Location = New System.Drawing.Point(12, 263)
        Me.Mbuki6.Name = "Mbuki6"
        Me.Mbuki6.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki6.TabIndex = 124
        Me.Mbuki6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki6.Visible = False
        '
        'Mbuki5
        '
        Me.Mbuki5.AllowDrop = True
        Me.Mbuki5.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki5.ForeColor = System.Drawing.Color.White
        Me.Mbuki5.Location = New System.Drawing.Point(12, 225)
        Me.Mbuki5.Name = "Mbuki5"
        Me.Mbuki5.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki5.TabIndex = 123
        Me.Mbuki5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki5.Visible = False
        '
        'Mbuki4
        '
        Me.Mbuki4.AllowDrop = True
        Me.Mbuki4.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki4.ForeColor = System.Drawing.Color.White
        Me.Mbuki4.Location = New System.Drawing.Point(12, 187)
        Me.Mbuki4.Name = "Mbuki4"
        Me.Mbuki4.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki4.TabIndex = 122
        Me.Mbuki4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki4.Visible = False
        '
        'Mbuki3
        '
        Me.Mbuki3.AllowDrop = True
        Me.Mbuki3.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki3.ForeColor = System.Drawing.Color.White
        Me.Mbuki3.Location = New System.Drawing.Point(12, 149)
        Me.Mbuki3.Name = "Mbuki3"
        Me.Mbuki3.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki3.TabIndex = 121
        Me.Mbuki3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki3.Visible = False
        '
        'Mbuki2
        '
        Me.Mbuki2.AllowDrop = True
        Me.Mbuki2.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki2.ForeColor = System.Drawing.Color.White
        Me.Mbuki2.Location = New System.Drawing.Point(12, 111)
        Me.Mbuki2.Name = "Mbuki2"
        Me.Mbuki2.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki2.TabIndex = 120
        Me.Mbuki2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mbuki2.Visible = False
        '
        'Mbuki1
        '
        Me.Mbuki1.AllowDrop = True
        Me.Mbuki1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki1.ForeColor = System.Drawing.Color.White
        Me.Mbuki1.Location = New System.Drawing.Point(12, 73)
        Me.Mbuki1.Name = "Mbuki1"
        Me.Mbuki1.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki1.TabIndex = 119
        Me.Mbuki1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mbuki0
        '
        Me.Mbuki0.AllowDrop = True
        Me.Mbuki0.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mbuki0.ForeColor = System.Drawing.Color.White
        Me.Mbuki0.Location = New System.Drawing.Point(12, 35)
        Me.Mbuki0.Name = "Mbuki0"
        Me.Mbuki0.Size = New System.Drawing.Size(270, 23)
        Me.Mbuki0.TabIndex = 118
        Me.Mbuki0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.ForeColor = System.Drawing.Color.White
        Me.cancel.Location = New System.Drawing.Point(26, 364)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 117
        Me.cancel.Text = "メインメニューに戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'misedana
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.busou)
        Me.Controls.Add(Me.Mkati15)
        Me.Controls.Add(Me.Mkati14)
        Me.Controls.Add(Me.Mkati13)
        Me.Controls.Add(Me.Mkati12)
        Me.Controls.Add(Me.Mkati11)
        Me.Controls.Add(Me.Mkati10)
        Me.Controls.Add(Me.Mkati9)
        Me.Controls.Add(Me.Mkati8)
        Me.Controls.Add(Me.Mkati7)
        Me.Controls.Add(Me.Mkati6)
        Me.Controls.Add(Me.Mkati5)
        Me.Controls.Add(Me.Mkati4)
        Me.Controls.Add(Me.Mkati3)
        Me.Controls.Add(Me.Mkati2)
        Me.Controls.Add(Me.Mkati1)
        Me.Controls.Add(Me.Mkati0)
        Me.Controls.Add(Me.poi)
        Me.Controls.Add(Me.Mbuki15)
        Me.Controls.Add(Me.Mbuki14)
        Me.Controls.Add(Me.Mbuki13)
        Me.Controls.Add(Me.Mbuki12)
        Me.Controls.Add(Me.Mbuki11)
        Me.Controls.Add(Me.Mbuki10)
        Me.Controls.Add(Me.Mbuki9)
        Me.Controls.Add(Me.Mbuki8)
        Me.Controls.Add(Me.Mbuki7)
        Me.Controls.Add(Me.Mbuki6)
        Me.Controls.Add(Me.Mbuki5)
        Me.Controls.Add(Me.Mbuki4)
        Me.Controls.Add(Me.Mbuki3)
        Me.Controls.Add(Me.Mbuki2)
        Me.Controls.Add(Me.Mbuki1)
        Me.Controls.Add(Me.Mbuki0)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.help)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "misedana"
        Me.Text = "店の売棚"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents busou As System.Windows.Forms.Label
    Friend WithEvents Mkati15 As System.Windows.Forms.Label
    Friend WithEvents Mkati14 As System.Windows.Forms.Label
    Friend WithEvents Mkati13 As System.Windows.Forms.Label
    Friend WithEvents Mkati12 As System.Windows.Forms.Label
    Friend WithEvents Mkati11 As System.Windows.Forms.Label
    Friend WithEvents Mkati10 As System.Windows.Forms.Label
    Friend WithEvents Mkati9 As System.Windows.Forms.Label
    Friend WithEvents Mkati8 As System.Windows.Forms.Label
    Friend WithEvents Mkati7 As System.Windows.Forms.Label
    Friend WithEvents Mkati6 As System.Windows.Forms.Label
    Friend WithEvents Mkati5 As System.Windows.Forms.Label
    Friend WithEvents Mkati4 As System.Windows.Forms.Label
    Friend WithEvents Mkati3 As System.Windows.Forms.Label
    Friend WithEvents Mkati2 As System.Windows.Forms.Label
    Friend WithEvents Mkati1 As System.Windows.Forms.Label
    Friend WithEvents Mkati0 As System.Windows.Forms.Label
    Friend WithEvents poi As System.Windows.Forms.Label
    Friend WithEvents Mbuki15 As System.Windows.Forms.Label
    Friend WithEvents Mbuki14 As System.Windows.Forms.Label
    Friend WithEvents Mbuki13 As System.Windows.Forms.Label
    Friend WithEvents Mbuki12 As System.Windows.Forms.Label
    Friend WithEvents Mbuki11 As System.Windows.Forms.Label
    Friend WithEvents Mbuki10 As System.Windows.Forms.Label
    Friend WithEvents Mbuki9 As System.Windows.Forms.Label
    Friend WithEvents Mbuki8 As System.Windows.Forms.Label
    Friend WithEvents Mbuki7 As System.Windows.Forms.Label
    Friend WithEvents Mbuki6 As System.Windows.Forms.Label
    Friend WithEvents Mbuki5 As System.Windows.Forms.Label
    Friend WithEvents Mbuki4 As System.Windows.Forms.Label
    Friend WithEvents Mbuki3 As System.Windows.Forms.Label
    Friend WithEvents Mbuki2 As System.Windows.Forms.Label
    Friend WithEvents Mbuki1 As System.Windows.Forms.Label
    Friend WithEvents Mbuki0 As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
End Class
