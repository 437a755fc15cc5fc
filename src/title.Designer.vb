<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class title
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Newgame = New System.Windows.Forms.Label
        Me.Loadgame = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.critical = New System.Windows.Forms.Timer(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 80.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(62, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(693, 110)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "至高の一振り"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(658, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ver1.14"
        '
        'Newgame
        '
        Me.Newgame.Font = New System.Drawing.Font("ＭＳ 明朝", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Newgame.Location = New System.Drawing.Point(276, 326)
        Me.Newgame.Name = "Newgame"
        Me.Newgame.Size = New System.Drawing.Size(260, 48)
        Me.Newgame.TabIndex = 2
        Me.Newgame.Text = "はじめから"
        '
        'Loadgame
        '
        Me.Loadgame.Font = New System.Drawing.Font("ＭＳ 明朝", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Loadgame.Location = New System.Drawing.Point(276, 411)
        Me.Loadgame.Name = "Loadgame"
        Me.Loadgame.Size = New System.Drawing.Size(260, 48)
        Me.Loadgame.TabIndex = 3
        Me.Loadgame.Text = "つづきから"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(265, 468)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(282, 5)
        Me.Label10.TabIndex = 97
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(265, 311)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(282, 5)
        Me.Label16.TabIndex = 96
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(542, 311)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(5, 157)
        Me.Label17.TabIndex = 95
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(265, 316)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 157)
        Me.Label18.TabIndex = 94
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 5000
        '
        'title
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Loadgame)
        Me.Controls.Add(Me.Newgame)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "title"
        Me.Text = "至高の一振り Ver1.14"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Newgame As System.Windows.Forms.Label
    Friend WithEvents Loadgame As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents critical As System.Windows.Forms.Timer
    Friend WithEvents Timer As System.Windows.Forms.Timer
End Class
