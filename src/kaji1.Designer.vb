<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kaji1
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mainstone = New System.Windows.Forms.Label()
        Me.MW = New System.Windows.Forms.Label()
        Me.stonesel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.sub1 = New System.Windows.Forms.Label()
        Me.s1ko = New System.Windows.Forms.ComboBox()
        Me.S1W = New System.Windows.Forms.Label()
        Me.sub1sel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sub2 = New System.Windows.Forms.Label()
        Me.s2ko = New System.Windows.Forms.ComboBox()
        Me.S2W = New System.Windows.Forms.Label()
        Me.sub2sel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.sumW = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.do15 = New System.Windows.Forms.RadioButton()
        Me.do20 = New System.Windows.Forms.RadioButton()
        Me.do25 = New System.Windows.Forms.RadioButton()
        Me.do30 = New System.Windows.Forms.RadioButton()
        Me.do35 = New System.Windows.Forms.RadioButton()
        Me.do40 = New System.Windows.Forms.RadioButton()
        Me.do45 = New System.Windows.Forms.RadioButton()
        Me.do50 = New System.Windows.Forms.RadioButton()
        Me.do55 = New System.Windows.Forms.RadioButton()
        Me.do60 = New System.Windows.Forms.RadioButton()
        Me.do70 = New System.Windows.Forms.RadioButton()
        Me.do80 = New System.Windows.Forms.RadioButton()
        Me.do90 = New System.Windows.Forms.RadioButton()
        Me.do100 = New System.Windows.Forms.RadioButton()
        Me.manual = New System.Windows.Forms.RadioButton()
        Me.Maskdo = New System.Windows.Forms.MaskedTextBox()
        Me.maskdo2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.syurui = New System.Windows.Forms.ComboBox()
        Me.cancel = New System.Windows.Forms.Label()
        Me.sakusei = New System.Windows.Forms.Label()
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "鉱石"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mainstone
        '
        Me.mainstone.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mainstone.ForeColor = System.Drawing.Color.White
        Me.mainstone.Location = New System.Drawing.Point(108, 20)
        Me.mainstone.Name = "mainstone"
        Me.mainstone.Size = New System.Drawing.Size(240, 23)
        Me.mainstone.TabIndex = 2
        Me.mainstone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MW
        '
        Me.MW.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MW.ForeColor = System.Drawing.Color.White
        Me.MW.Location = New System.Drawing.Point(470, 20)
        Me.MW.Name = "MW"
        Me.MW.Size = New System.Drawing.Size(90, 23)
        Me.MW.TabIndex = 3
        Me.MW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'stonesel
        '
        Me.stonesel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stonesel.ForeColor = System.Drawing.Color.White
        Me.stonesel.Location = New System.Drawing.Point(580, 20)
        Me.stonesel.Name = "stonesel"
        Me.stonesel.Size = New System.Drawing.Size(190, 23)
        Me.stonesel.TabIndex = 4
        Me.stonesel.Text = "鉱石選択"
        Me.stonesel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "素材１"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sub1
        '
        Me.sub1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sub1.ForeColor = System.Drawing.Color.White
        Me.sub1.Location = New System.Drawing.Point(108, 58)
        Me.sub1.Name = "sub1"
        Me.sub1.Size = New System.Drawing.Size(240, 23)
        Me.sub1.TabIndex = 6
        Me.sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        's1ko
        '
        Me.s1ko.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.s1ko.Location = New System.Drawing.Point(360, 58)
        Me.s1ko.Name = "s1ko"
        Me.s1ko.Size = New System.Drawing.Size(90, 23)
        Me.s1ko.TabIndex = 7
        '
        'S1W
        '
        Me.S1W.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.S1W.ForeColor = System.Drawing.Color.White
        Me.S1W.Location = New System.Drawing.Point(470, 58)
        Me.S1W.Name = "S1W"
        Me.S1W.Size = New System.Drawing.Size(90, 23)
        Me.S1W.TabIndex = 8
        Me.S1W.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sub1sel
        '
        Me.sub1sel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sub1sel.ForeColor = System.Drawing.Color.White
        Me.sub1sel.Location = New System.Drawing.Point(580, 58)
        Me.sub1sel.Name = "sub1sel"
        Me.sub1sel.Size = New System.Drawing.Size(190, 23)
        Me.sub1sel.TabIndex = 9
        Me.sub1sel.Text = "素材１選択"
        Me.sub1sel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "素材２"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sub2
        '
        Me.sub2.Enabled = False
        Me.sub2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sub2.ForeColor = System.Drawing.Color.White
        Me.sub2.Location = New System.Drawing.Point(108, 96)
        Me.sub2.Name = "sub2"
        Me.sub2.Size = New System.Drawing.Size(240, 23)
        Me.sub2.TabIndex = 11
        Me.sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        's2ko
        '
        Me.s2ko.Enabled = False
        Me.s2ko.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.s2ko.Location = New System.Drawing.Point(360, 96)
        Me.s2ko.Name = "s2ko"
        Me.s2ko.Size = New System.Drawing.Size(90, 23)
        Me.s2ko.TabIndex = 12
        '
        'S2W
        '
        Me.S2W.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.S2W.ForeColor = System.Drawing.Color.White
        Me.S2W.Location = New System.Drawing.Point(470, 96)
        Me.S2W.Name = "S2W"
        Me.S2W.Size = New System.Drawing.Size(90, 23)
        Me.S2W.TabIndex = 13
        Me.S2W.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sub2sel
        '
        Me.sub2sel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sub2sel.ForeColor = System.Drawing.Color.White
        Me.sub2sel.Location = New System.Drawing.Point(580, 96)
        Me.sub2sel.Name = "sub2sel"
        Me.sub2sel.Size = New System.Drawing.Size(190, 23)
        Me.sub2sel.TabIndex = 14
        Me.sub2sel.Text = "素材２選択"
        Me.sub2sel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(360, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "総重量"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sumW
        '
        Me.sumW.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sumW.ForeColor = System.Drawing.Color.White
        Me.sumW.Location = New System.Drawing.Point(470, 134)
        Me.sumW.Name = "sumW"
        Me.sumW.Size = New System.Drawing.Size(90, 23)
        Me.sumW.TabIndex = 16
        Me.sumW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 23)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "温度"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'do15
        '
        Me.do15.AutoSize = True
        Me.do15.Checked = True
        Me.do15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do15.ForeColor = System.Drawing.Color.White
        Me.do15.Location = New System.Drawing.Point(108, 172)
        Me.do15.Name = "do15"
        Me.do15.Size = New System.Drawing.Size(95, 24)
        Me.do15.TabIndex = 18
        Me.do15.TabStop = True
        Me.do15.Text = "1500度"
        Me.do15.UseVisualStyleBackColor = True
        '
        'do20
        '
        Me.do20.AutoSize = True
        Me.do20.Enabled = False
        Me.do20.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do20.ForeColor = System.Drawing.Color.White
        Me.do20.Location = New System.Drawing.Point(203, 172)
        Me.do20.Name = "do20"
        Me.do20.Size = New System.Drawing.Size(95, 24)
        Me.do20.TabIndex = 19
        Me.do20.TabStop = True
        Me.do20.Text = "2000度"
        Me.do20.UseVisualStyleBackColor = True
        '
        'do25
        '
        Me.do25.AutoSize = True
        Me.do25.Enabled = False
        Me.do25.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do25.ForeColor = System.Drawing.Color.White
        Me.do25.Location = New System.Drawing.Point(298, 172)
        Me.do25.Name = "do25"
        Me.do25.Size = New System.Drawing.Size(95, 24)
        Me.do25.TabIndex = 20
        Me.do25.TabStop = True
        Me.do25.Text = "2500度"
        Me.do25.UseVisualStyleBackColor = True
        '
        'do30
        '
        Me.do30.AutoSize = True
        Me.do30.Enabled = False
        Me.do30.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do30.ForeColor = System.Drawing.Color.White
        Me.do30.Location = New System.Drawing.Point(393, 172)
        Me.do30.Name = "do30"
        Me.do30.Size = New System.Drawing.Size(95, 24)
        Me.do30.TabIndex = 21
        Me.do30.TabStop = True
        Me.do30.Text = "3000度"
        Me.do30.UseVisualStyleBackColor = True
        '
        'do35
        '
        Me.do35.AutoSize = True
        Me.do35.Enabled = False
        Me.do35.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do35.ForeColor = System.Drawing.Color.White
        Me.do35.Location = New System.Drawing.Point(488, 172)
        Me.do35.Name = "do35"
        Me.do35.Size = New System.Drawing.Size(95, 24)
        Me.do35.TabIndex = 22
        Me.do35.TabStop = True
        Me.do35.Text = "3500度"
        Me.do35.UseVisualStyleBackColor = True
        '
        'do40
        '
        Me.do40.AutoSize = True
        Me.do40.Enabled = False
        Me.do40.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do40.ForeColor = System.Drawing.Color.White
        Me.do40.Location = New System.Drawing.Point(583, 172)
        Me.do40.Name = "do40"
        Me.do40.Size = New System.Drawing.Size(95, 24)
        Me.do40.TabIndex = 23
        Me.do40.TabStop = True
        Me.do40.Text = "4000度"
        Me.do40.UseVisualStyleBackColor = True
        '
        'do45
        '
        Me.do45.AutoSize = True
        Me.do45.Enabled = False
        Me.do45.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do45.ForeColor = System.Drawing.Color.White
        Me.do45.Location = New System.Drawing.Point(678, 172)
        Me.do45.Name = "do45"
        Me.do45.Size = New System.Drawing.Size(95, 24)
        Me.do45.TabIndex = 24
        Me.do45.TabStop = True
        Me.do45.Text = "4500度"
        Me.do45.UseVisualStyleBackColor = True
        '
        'do50
        '
        Me.do50.AutoSize = True
        Me.do50.Enabled = False
        Me.do50.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do50.ForeColor = System.Drawing.Color.White
        Me.do50.Location = New System.Drawing.Point(108, 202)
        Me.do50.Name = "do50"
        Me.do50.Size = New System.Drawing.Size(95, 24)
        Me.do50.TabIndex = 25
        Me.do50.TabStop = True
        Me.do50.Text = "5000度"
        Me.do50.UseVisualStyleBackColor = True
        '
        'do55
        '
        Me.do55.AutoSize = True
        Me.do55.Enabled = False
        Me.do55.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do55.ForeColor = System.Drawing.Color.White
        Me.do55.Location = New System.Drawing.Point(203, 202)
        Me.do55.Name = "do55"
        Me.do55.Size = New System.Drawing.Size(95, 24)
        Me.do55.TabIndex = 26
        Me.do55.TabStop = True
        Me.do55.Text = "5500度"
        Me.do55.UseVisualStyleBackColor = True
        '
        'do60
        '
        Me.do60.AutoSize = True
        Me.do60.Enabled = False
        Me.do60.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do60.ForeColor = System.Drawing.Color.White
        Me.do60.Location = New System.Drawing.Point(298, 202)
        Me.do60.Name = "do60"
        Me.do60.Size = New System.Drawing.Size(95, 24)
        Me.do60.TabIndex = 27
        Me.do60.TabStop = True
        Me.do60.Text = "6000度"
        Me.do60.UseVisualStyleBackColor = True
        '
        'do70
        '
        Me.do70.AutoSize = True
        Me.do70.Enabled = False
        Me.do70.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do70.ForeColor = System.Drawing.Color.White
        Me.do70.Location = New System.Drawing.Point(393, 202)
        Me.do70.Name = "do70"
        Me.do70.Size = New System.Drawing.Size(95, 24)
        Me.do70.TabIndex = 28
        Me.do70.TabStop = True
        Me.do70.Text = "7000度"
        Me.do70.UseVisualStyleBackColor = True
        '
        'do80
        '
        Me.do80.AutoSize = True
        Me.do80.Enabled = False
        Me.do80.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do80.ForeColor = System.Drawing.Color.White
        Me.do80.Location = New System.Drawing.Point(488, 202)
        Me.do80.Name = "do80"
        Me.do80.Size = New System.Drawing.Size(95, 24)
        Me.do80.TabIndex = 29
        Me.do80.TabStop = True
        Me.do80.Text = "8000度"
        Me.do80.UseVisualStyleBackColor = True
        '
        'do90
        '
        Me.do90.AutoSize = True
        Me.do90.Enabled = False
        Me.do90.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do90.ForeColor = System.Drawing.Color.White
        Me.do90.Location = New System.Drawing.Point(583, 202)
        Me.do90.Name = "do90"
        Me.do90.Size = New System.Drawing.Size(95, 24)
        Me.do90.TabIndex = 30
        Me.do90.TabStop = True
        Me.do90.Text = "9000度"
        Me.do90.UseVisualStyleBackColor = True
        '
        'do100
        '
        Me.do100.AutoSize = True
        Me.do100.Enabled = False
        Me.do100.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.do100.ForeColor = System.Drawing.Color.White
        Me.do100.Location = New System.Drawing.Point(678, 202)
        Me.do100.Name = "do100"
        Me.do100.Size = New System.Drawing.Size(95, 24)
        Me.do100.TabIndex = 31
        Me.do100.TabStop = True
        Me.do100.Text = "10000度"
        Me.do100.UseVisualStyleBackColor = True
        '
        'manual
        '
        Me.manual.AutoSize = True
        Me.manual.Enabled = False
        Me.manual.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.manual.ForeColor = System.Drawing.Color.White
        Me.manual.Location = New System.Drawing.Point(108, 232)
        Me.manual.Name = "manual"
        Me.manual.Size = New System.Drawing.Size(95, 24)
        Me.manual.TabIndex = 32
        Me.manual.TabStop = True
        Me.manual.Text = "手動"
        Me.manual.UseVisualStyleBackColor = True
        '
        'Maskdo
        '
        Me.Maskdo.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Maskdo.Location = New System.Drawing.Point(203, 232)
        Me.Maskdo.Mask = "0000"
        Me.Maskdo.Name = "Maskdo"
        Me.Maskdo.Size = New System.Drawing.Size(60, 23)
        Me.Maskdo.TabIndex = 33
        Me.Maskdo.Visible = False
        '
        'maskdo2
        '
        Me.maskdo2.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.maskdo2.ForeColor = System.Drawing.Color.White
        Me.maskdo2.Location = New System.Drawing.Point(263, 232)
        Me.maskdo2.Name = "maskdo2"
        Me.maskdo2.Size = New System.Drawing.Size(60, 23)
        Me.maskdo2.TabIndex = 34
        Me.maskdo2.Text = "00度"
        Me.maskdo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.maskdo2.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(12, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 23)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "武器種"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'syurui
        '
        Me.syurui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.syurui.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.syurui.FormattingEnabled = True
        Me.syurui.Items.AddRange(New Object() {"短刀", "手斧", "槍", "細剣", "長剣", "刀", "薙刀", "太刀", "大剣", "大斧"})
        Me.syurui.Location = New System.Drawing.Point(108, 280)
        Me.syurui.Name = "syurui"
        Me.syurui.Size = New System.Drawing.Size(160, 23)
        Me.syurui.TabIndex = 36
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.ForeColor = System.Drawing.Color.White
        Me.cancel.Location = New System.Drawing.Point(26, 364)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 37
        Me.cancel.Text = "メインメニューに戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sakusei
        '
        Me.sakusei.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sakusei.ForeColor = System.Drawing.Color.White
        Me.sakusei.Location = New System.Drawing.Point(491, 364)
        Me.sakusei.Name = "sakusei"
        Me.sakusei.Size = New System.Drawing.Size(270, 23)
        Me.sakusei.TabIndex = 38
        Me.sakusei.Text = "武器を作製する"
        Me.sakusei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kaji1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.sakusei)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.syurui)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.maskdo2)
        Me.Controls.Add(Me.Maskdo)
        Me.Controls.Add(Me.manual)
        Me.Controls.Add(Me.do100)
        Me.Controls.Add(Me.do90)
        Me.Controls.Add(Me.do80)
        Me.Controls.Add(Me.do70)
        Me.Controls.Add(Me.do60)
        Me.Controls.Add(Me.do55)
        Me.Controls.Add(Me.do50)
        Me.Controls.Add(Me.do45)
        Me.Controls.Add(Me.do40)
        Me.Controls.Add(Me.do35)
        Me.Controls.Add(Me.do30)
        Me.Controls.Add(Me.do25)
        Me.Controls.Add(Me.do20)
        Me.Controls.Add(Me.do15)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.sumW)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.sub2sel)
        Me.Controls.Add(Me.S2W)
        Me.Controls.Add(Me.s2ko)
        Me.Controls.Add(Me.sub2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.sub1sel)
        Me.Controls.Add(Me.S1W)
        Me.Controls.Add(Me.s1ko)
        Me.Controls.Add(Me.sub1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.stonesel)
        Me.Controls.Add(Me.MW)
        Me.Controls.Add(Me.mainstone)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "kaji1"
        Me.Text = "鍛冶場"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mainstone As System.Windows.Forms.Label
    Friend WithEvents MW As System.Windows.Forms.Label
    Friend WithEvents stonesel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents sub1 As System.Windows.Forms.Label
    Friend WithEvents s1ko As System.Windows.Forms.ComboBox
    Friend WithEvents S1W As System.Windows.Forms.Label
    Friend WithEvents sub1sel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sub2 As System.Windows.Forms.Label
    Friend WithEvents s2ko As System.Windows.Forms.ComboBox
    Friend WithEvents S2W As System.Windows.Forms.Label
    Friend WithEvents sub2sel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents sumW As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents do15 As System.Windows.Forms.RadioButton
    Friend WithEvents do20 As System.Windows.Forms.RadioButton
    Friend WithEvents do25 As System.Windows.Forms.RadioButton
    Friend WithEvents do30 As System.Windows.Forms.RadioButton
    Friend WithEvents do35 As System.Windows.Forms.RadioButton
    Friend WithEvents do40 As System.Windows.Forms.RadioButton
    Friend WithEvents do45 As System.Windows.Forms.RadioButton
    Friend WithEvents do50 As System.Windows.Forms.RadioButton
    Friend WithEvents do55 As System.Windows.Forms.RadioButton
    Friend WithEvents do60 As System.Windows.Forms.RadioButton
    Friend WithEvents do70 As System.Windows.Forms.RadioButton
    Friend WithEvents do80 As System.Windows.Forms.RadioButton
    Friend WithEvents do90 As System.Windows.Forms.RadioButton
    Friend WithEvents do100 As System.Windows.Forms.RadioButton
    Friend WithEvents manual As System.Windows.Forms.RadioButton
    Friend WithEvents Maskdo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents maskdo2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents syurui As System.Windows.Forms.ComboBox
    Friend WithEvents cancel As System.Windows.Forms.Label
    Friend WithEvents sakusei As System.Windows.Forms.Label
End Class
