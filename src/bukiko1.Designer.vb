<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bukiko1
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
        Me.buki0 = New System.Windows.Forms.Label()
        Me.bukisyu0 = New System.Windows.Forms.Label()
        Me.buki1 = New System.Windows.Forms.Label()
        Me.bukisyu1 = New System.Windows.Forms.Label()
        Me.buki2 = New System.Windows.Forms.Label()
        Me.bukisyu2 = New System.Windows.Forms.Label()
        Me.buki3 = New System.Windows.Forms.Label()
        Me.bukisyu3 = New System.Windows.Forms.Label()
        Me.buki4 = New System.Windows.Forms.Label()
        Me.bukisyu4 = New System.Windows.Forms.Label()
        Me.buki5 = New System.Windows.Forms.Label()
        Me.bukisyu5 = New System.Windows.Forms.Label()
        Me.buki6 = New System.Windows.Forms.Label()
        Me.bukisyu6 = New System.Windows.Forms.Label()
        Me.buki7 = New System.Windows.Forms.Label()
        Me.bukisyu7 = New System.Windows.Forms.Label()
        Me.buki8 = New System.Windows.Forms.Label()
        Me.bukisyu8 = New System.Windows.Forms.Label()
        Me.buki9 = New System.Windows.Forms.Label()
        Me.bukisyu9 = New System.Windows.Forms.Label()
        Me.buki10 = New System.Windows.Forms.Label()
        Me.bukisyu10 = New System.Windows.Forms.Label()
        Me.buki11 = New System.Windows.Forms.Label()
        Me.bukisyu11 = New System.Windows.Forms.Label()
        Me.buki12 = New System.Windows.Forms.Label()
        Me.bukisyu12 = New System.Windows.Forms.Label()
        Me.buki13 = New System.Windows.Forms.Label()
        Me.bukisyu13 = New System.Windows.Forms.Label()
        Me.buki14 = New System.Windows.Forms.Label()
        Me.bukisyu14 = New System.Windows.Forms.Label()
        Me.buki15 = New System.Windows.Forms.Label()
        Me.bukisyu15 = New System.Windows.Forms.Label()
        Me.cancel = New System.Windows.Forms.Label()
        Me.poi = New System.Windows.Forms.Label()
        Me.narabe = New System.Windows.Forms.Label()
        Me.tana = New System.Windows.Forms.Label()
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
        Me.help.TabIndex = 0
        Me.help.TabStop = False
        '
        'buki0
        '
        Me.buki0.AllowDrop = True
        Me.buki0.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki0.ForeColor = System.Drawing.Color.White
        Me.buki0.Location = New System.Drawing.Point(12, 35)
        Me.buki0.Name = "buki0"
        Me.buki0.Size = New System.Drawing.Size(270, 23)
        Me.buki0.TabIndex = 1
        Me.buki0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bukisyu0
        '
        Me.bukisyu0.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu0.ForeColor = System.Drawing.Color.White
        Me.bukisyu0.Location = New System.Drawing.Point(288, 35)
        Me.bukisyu0.Name = "bukisyu0"
        Me.bukisyu0.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu0.TabIndex = 2
        Me.bukisyu0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki1
        '
        Me.buki1.AllowDrop = True
        Me.buki1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki1.ForeColor = System.Drawing.Color.White
        Me.buki1.Location = New System.Drawing.Point(12, 73)
        Me.buki1.Name = "buki1"
        Me.buki1.Size = New System.Drawing.Size(270, 23)
        Me.buki1.TabIndex = 3
        Me.buki1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bukisyu1
        '
        Me.bukisyu1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu1.ForeColor = System.Drawing.Color.White
        Me.bukisyu1.Location = New System.Drawing.Point(288, 73)
        Me.bukisyu1.Name = "bukisyu1"
        Me.bukisyu1.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu1.TabIndex = 4
        Me.bukisyu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki2
        '
        Me.buki2.AllowDrop = True
        Me.buki2.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki2.ForeColor = System.Drawing.Color.White
        Me.buki2.Location = New System.Drawing.Point(12, 111)
        Me.buki2.Name = "buki2"
        Me.buki2.Size = New System.Drawing.Size(270, 23)
        Me.buki2.TabIndex = 5
        Me.buki2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bukisyu2
        '
        Me.bukisyu2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu2.ForeColor = System.Drawing.Color.White
        Me.bukisyu2.Location = New System.Drawing.Point(288, 111)
        Me.bukisyu2.Name = "bukisyu2"
        Me.bukisyu2.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu2.TabIndex = 6
        Me.bukisyu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki3
        '
        Me.buki3.AllowDrop = True
        Me.buki3.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki3.ForeColor = System.Drawing.Color.White
        Me.buki3.Location = New System.Drawing.Point(12, 149)
        Me.buki3.Name = "buki3"
        Me.buki3.Size = New System.Drawing.Size(270, 23)
        Me.buki3.TabIndex = 7
        Me.buki3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki3.Visible = False
        '
        'bukisyu3
        '
        Me.bukisyu3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu3.ForeColor = System.Drawing.Color.White
        Me.bukisyu3.Location = New System.Drawing.Point(288, 149)
        Me.bukisyu3.Name = "bukisyu3"
        Me.bukisyu3.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu3.TabIndex = 8
        Me.bukisyu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki4
        '
        Me.buki4.AllowDrop = True
        Me.buki4.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki4.ForeColor = System.Drawing.Color.White
        Me.buki4.Location = New System.Drawing.Point(12, 187)
        Me.buki4.Name = "buki4"
        Me.buki4.Size = New System.Drawing.Size(270, 23)
        Me.buki4.TabIndex = 9
        Me.buki4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki4.Visible = False
        '
        'bukisyu4
        '
        Me.bukisyu4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu4.ForeColor = System.Drawing.Color.White
        Me.bukisyu4.Location = New System.Drawing.Point(288, 187)
        Me.bukisyu4.Name = "bukisyu4"
        Me.bukisyu4.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu4.TabIndex = 10
        Me.bukisyu4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki5
        '
        Me.buki5.AllowDrop = True
        Me.buki5.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki5.ForeColor = System.Drawing.Color.White
        Me.buki5.Location = New System.Drawing.Point(12, 225)
        Me.buki5.Name = "buki5"
        Me.buki5.Size = New System.Drawing.Size(270, 23)
        Me.buki5.TabIndex = 11
        Me.buki5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki5.Visible = False
        '
        'bukisyu5
        '
        Me.bukisyu5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu5.ForeColor = System.Drawing.Color.White
        Me.bukisyu5.Location = New System.Drawing.Point(288, 225)
        Me.bukisyu5.Name = "bukisyu5"
        Me.bukisyu5.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu5.TabIndex = 12
        Me.bukisyu5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki6
        '
        Me.buki6.AllowDrop = True
        Me.buki6.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki6.ForeColor = System.Drawing.Color.White
        Me.buki6.Location = New System.Drawing.Point(12, 263)
        Me.buki6.Name = "buki6"
        Me.buki6.Size = New System.Drawing.Size(270, 23)
        Me.buki6.TabIndex = 13
        Me.buki6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki6.Visible = False
        '
        'bukisyu6
        '
        Me.bukisyu6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu6.ForeColor = System.Drawing.Color.White
        Me.bukisyu6.Location = New System.Drawing.Point(288, 263)
        Me.bukisyu6.Name = "bukisyu6"
        Me.bukisyu6.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu6.TabIndex = 14
        Me.bukisyu6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki7
        '
        Me.buki7.AllowDrop = True
        Me.buki7.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki7.ForeColor = System.Drawing.Color.White
        Me.buki7.Location = New System.Drawing.Point(12, 301)
        Me.buki7.Name = "buki7"
        Me.buki7.Size = New System.Drawing.Size(270, 23)
        Me.buki7.TabIndex = 15
        Me.buki7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki7.Visible = False
        '
        'bukisyu7
        '
        Me.bukisyu7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu7.ForeColor = System.Drawing.Color.White
        Me.bukisyu7.Location = New System.Drawing.Point(288, 301)
        Me.bukisyu7.Name = "bukisyu7"
        Me.bukisyu7.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu7.TabIndex = 16
        Me.bukisyu7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki8
        '
        Me.buki8.AllowDrop = True
        Me.buki8.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki8.ForeColor = System.Drawing.Color.White
        Me.buki8.Location = New System.Drawing.Point(397, 35)
        Me.buki8.Name = "buki8"
        Me.buki8.Size = New System.Drawing.Size(270, 23)
        Me.buki8.TabIndex = 17
        Me.buki8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki8.Visible = False
        '
        'bukisyu8
        '
        Me.bukisyu8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu8.ForeColor = System.Drawing.Color.White
        Me.bukisyu8.Location = New System.Drawing.Point(673, 35)
        Me.bukisyu8.Name = "bukisyu8"
        Me.bukisyu8.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu8.TabIndex = 18
        Me.bukisyu8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki9
        '
        Me.buki9.AllowDrop = True
        Me.buki9.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki9.ForeColor = System.Drawing.Color.White
        Me.buki9.Location = New System.Drawing.Point(397, 73)
        Me.buki9.Name = "buki9"
        Me.buki9.Size = New System.Drawing.Size(270, 23)
        Me.buki9.TabIndex = 19
        Me.buki9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki9.Visible = False
        '
        'bukisyu9
        '
        Me.bukisyu9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu9.ForeColor = System.Drawing.Color.White
        Me.bukisyu9.Location = New System.Drawing.Point(673, 73)
        Me.bukisyu9.Name = "bukisyu9"
        Me.bukisyu9.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu9.TabIndex = 20
        Me.bukisyu9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki10
        '
        Me.buki10.AllowDrop = True
        Me.buki10.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki10.ForeColor = System.Drawing.Color.White
        Me.buki10.Location = New System.Drawing.Point(397, 111)
        Me.buki10.Name = "buki10"
        Me.buki10.Size = New System.Drawing.Size(270, 23)
        Me.buki10.TabIndex = 21
        Me.buki10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki10.Visible = False
        '
        'bukisyu10
        '
        Me.bukisyu10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu10.ForeColor = System.Drawing.Color.White
        Me.bukisyu10.Location = New System.Drawing.Point(673, 111)
        Me.bukisyu10.Name = "bukisyu10"
        Me.bukisyu10.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu10.TabIndex = 22
        Me.bukisyu10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki11
        '
        Me.buki11.AllowDrop = True
        Me.buki11.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki11.ForeColor = System.Drawing.Color.White
        Me.buki11.Location = New System.Drawing.Point(397, 149)
        Me.buki11.Name = "buki11"
        Me.buki11.Size = New System.Drawing.Size(270, 23)
        Me.buki11.TabIndex = 23
        Me.buki11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki11.Visible = False
        '
        'bukisyu11
        '
        Me.bukisyu11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu11.ForeColor = System.Drawing.Color.White
        Me.bukisyu11.Location = New System.Drawing.Point(673, 149)
        Me.bukisyu11.Name = "bukisyu11"
        Me.bukisyu11.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu11.TabIndex = 24
        Me.bukisyu11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki12
        '
        Me.buki12.AllowDrop = True
        Me.buki12.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki12.ForeColor = System.Drawing.Color.White
        Me.buki12.Location = New System.Drawing.Point(397, 187)
        Me.buki12.Name = "buki12"
        Me.buki12.Size = New System.Drawing.Size(270, 23)
        Me.buki12.TabIndex = 25
        Me.buki12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki12.Visible = False
        '
        'bukisyu12
        '
        Me.bukisyu12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu12.ForeColor = System.Drawing.Color.White
        Me.bukisyu12.Location = New System.Drawing.Point(673, 187)
        Me.bukisyu12.Name = "bukisyu12"
        Me.bukisyu12.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu12.TabIndex = 26
        Me.bukisyu12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki13
        '
        Me.buki13.AllowDrop = True
        Me.buki13.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki13.ForeColor = System.Drawing.Color.White
        Me.buki13.Location = New System.Drawing.Point(397, 225)
        Me.buki13.Name = "buki13"
        Me.buki13.Size = New System.Drawing.Size(270, 23)
        Me.buki13.TabIndex = 27
        Me.buki13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki13.Visible = False
        '
        'bukisyu13
        '
        Me.bukisyu13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu13.ForeColor = System.Drawing.Color.White
        Me.bukisyu13.Location = New System.Drawing.Point(673, 225)
        Me.bukisyu13.Name = "bukisyu13"
        Me.bukisyu13.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu13.TabIndex = 28
        Me.bukisyu13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki14
        '
        Me.buki14.AllowDrop = True
        Me.buki14.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki14.ForeColor = System.Drawing.Color.White
        Me.buki14.Location = New System.Drawing.Point(397, 263)
        Me.buki14.Name = "buki14"
        Me.buki14.Size = New System.Drawing.Size(270, 23)
        Me.buki14.TabIndex = 29
        Me.buki14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki14.Visible = False
        '
        'bukisyu14
        '
        Me.bukisyu14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu14.ForeColor = System.Drawing.Color.White
        Me.bukisyu14.Location = New System.Drawing.Point(673, 263)
        Me.bukisyu14.Name = "bukisyu14"
        Me.bukisyu14.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu14.TabIndex = 30
        Me.bukisyu14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buki15
        '
        Me.buki15.AllowDrop = True
        Me.buki15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.buki15.ForeColor = System.Drawing.Color.White
        Me.buki15.Location = New System.Drawing.Point(397, 301)
        Me.buki15.Name = "buki15"
        Me.buki15.Size = New System.Drawing.Size(270, 23)
        Me.buki15.TabIndex = 31
        Me.buki15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.buki15.Visible = False
        '
        'bukisyu15
        '
        Me.bukisyu15.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bukisyu15.ForeColor = System.Drawing.Color.White
        Me.bukisyu15.Location = New System.Drawing.Point(673, 301)
        Me.bukisyu15.Name = "bukisyu15"
        Me.bukisyu15.Size = New System.Drawing.Size(103, 23)
        Me.bukisyu15.TabIndex = 32
        Me.bukisyu15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.ForeColor = System.Drawing.Color.White
        Me.cancel.Location = New System.Drawing.Point(12, 364)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(210, 23)
        Me.cancel.TabIndex = 33
        Me.cancel.Text = "倉庫メニューに戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'poi
        '
        Me.poi.AllowDrop = True
        Me.poi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.poi.ForeColor = System.Drawing.Color.White
        Me.poi.Location = New System.Drawing.Point(228, 364)
        Me.poi.Name = "poi"
        Me.poi.Size = New System.Drawing.Size(120, 23)
        Me.poi.TabIndex = 34
        Me.poi.Text = "捨てる"
        Me.poi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'narabe
        '
        Me.narabe.AllowDrop = True
        Me.narabe.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.narabe.ForeColor = System.Drawing.Color.White
        Me.narabe.Location = New System.Drawing.Point(354, 364)
        Me.narabe.Name = "narabe"
        Me.narabe.Size = New System.Drawing.Size(180, 23)
        Me.narabe.TabIndex = 35
        Me.narabe.Text = "売棚に並べる"
        Me.narabe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tana
        '
        Me.tana.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tana.ForeColor = System.Drawing.Color.White
        Me.tana.Location = New System.Drawing.Point(540, 364)
        Me.tana.Name = "tana"
        Me.tana.Size = New System.Drawing.Size(230, 23)
        Me.tana.TabIndex = 36
        Me.tana.Text = "店の売棚"
        Me.tana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bukiko1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.tana)
        Me.Controls.Add(Me.narabe)
        Me.Controls.Add(Me.poi)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.bukisyu15)
        Me.Controls.Add(Me.buki15)
        Me.Controls.Add(Me.bukisyu14)
        Me.Controls.Add(Me.buki14)
        Me.Controls.Add(Me.bukisyu13)
        Me.Controls.Add(Me.buki13)
        Me.Controls.Add(Me.bukisyu12)
        Me.Controls.Add(Me.buki12)
        Me.Controls.Add(Me.bukisyu11)
        Me.Controls.Add(Me.buki11)
        Me.Controls.Add(Me.bukisyu10)
        Me.Controls.Add(Me.buki10)
        Me.Controls.Add(Me.bukisyu9)
        Me.Controls.Add(Me.buki9)
        Me.Controls.Add(Me.bukisyu8)
        Me.Controls.Add(Me.buki8)
        Me.Controls.Add(Me.bukisyu7)
        Me.Controls.Add(Me.buki7)
        Me.Controls.Add(Me.bukisyu6)
        Me.Controls.Add(Me.buki6)
        Me.Controls.Add(Me.bukisyu5)
        Me.Controls.Add(Me.buki5)
        Me.Controls.Add(Me.bukisyu4)
        Me.Controls.Add(Me.buki4)
        Me.Controls.Add(Me.bukisyu3)
        Me.Controls.Add(Me.buki3)
        Me.Controls.Add(Me.bukisyu2)
        Me.Controls.Add(Me.buki2)
        Me.Controls.Add(Me.bukisyu1)
        Me.Controls.Add(Me.buki1)
        Me.Controls.Add(Me.bukisyu0)
        Me.Controls.Add(Me.buki0)
        Me.Controls.Add(Me.help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "bukiko1"
        Me.Text = "武器倉庫"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents buki0 As System.Windows.Forms.Label
    Friend WithEvents bukisyu0 As System.Windows.Forms.Label
    Friend WithEvents buki1 As System.Windows.Forms.Label
    Friend WithEvents bukisyu1 As System.Windows.Forms.Label
    Friend WithEvents buki2 As System.Windows.Forms.Label
    Friend WithEvents bukisyu2 As System.Windows.Forms.Label
    Friend WithEvents buki3 As System.Windows.Forms.Label
    Friend WithEvents bukisyu3 As System.Windows.Forms.Label
    Friend WithEvents buki4 As System.Windows.Forms.Label
    Friend WithEvents bukisyu4 As System.Windows.Forms.Label
    Friend WithEvents buki5 As System.Windows.Forms.Label
    Friend WithEvents bukisyu5 As System.Windows.Forms.Label
    Friend WithEvents buki6 As System.Windows.Forms.Label
    Friend WithEvents bukisyu6 As System.Windows.Forms.Label
    Friend WithEvents buki7 As System.Windows.Forms.Label
    Friend WithEvents bukisyu7 As System.Windows.Forms.Label
    Friend WithEvents buki8 As System.Windows.Forms.Label
    Friend WithEvents bukisyu8 As System.Windows.Forms.Label
    Friend WithEvents buki9 As System.Windows.Forms.Label
    Friend WithEvents bukisyu9 As System.Windows.Forms.Label
    Friend WithEvents buki10 As System.Windows.Forms.Label
    Friend WithEvents bukisyu10 As System.Windows.Forms.Label
    Friend WithEvents buki11 As System.Windows.Forms.Label
    Friend WithEvents bukisyu11 As System.Windows.Forms.Label
    Friend WithEvents buki12 As System.Windows.Forms.Label
    Friend WithEvents bukisyu12 As System.Windows.Forms.Label
    Friend WithEvents buki13 As System.Windows.Forms.Label
    Friend WithEvents bukisyu13 As System.Windows.Forms.Label
    Friend WithEvents buki14 As System.Windows.Forms.Label
    Friend WithEvents bukisyu14 As System.Windows.Forms.Label
    Friend WithEvents buki15 As System.Windows.Forms.Label
    Friend WithEvents bukisyu15 As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents poi As System.Windows.Forms.Label
    Friend WithEvents narabe As System.Windows.Forms.Label
    Friend WithEvents tana As System.Windows.Forms.Label
End Class
