<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kouko1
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
        Me.kou15 = New System.Windows.Forms.Label()
        Me.kou14 = New System.Windows.Forms.Label()
        Me.kou13 = New System.Windows.Forms.Label()
        Me.kou12 = New System.Windows.Forms.Label()
        Me.kou11 = New System.Windows.Forms.Label()
        Me.kou10 = New System.Windows.Forms.Label()
        Me.kou9 = New System.Windows.Forms.Label()
        Me.kou8 = New System.Windows.Forms.Label()
        Me.kou7 = New System.Windows.Forms.Label()
        Me.kou6 = New System.Windows.Forms.Label()
        Me.kou5 = New System.Windows.Forms.Label()
        Me.kou4 = New System.Windows.Forms.Label()
        Me.kou3 = New System.Windows.Forms.Label()
        Me.kou2 = New System.Windows.Forms.Label()
        Me.kou1 = New System.Windows.Forms.Label()
        Me.kou0 = New System.Windows.Forms.Label()
        Me.kcancel = New System.Windows.Forms.Label()
        Me.help = New System.Windows.Forms.TextBox()
        Me.scancel = New System.Windows.Forms.Label()
        Me.poi = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'kou15
        '
        Me.kou15.AllowDrop = True
        Me.kou15.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou15.ForeColor = System.Drawing.Color.White
        Me.kou15.Location = New System.Drawing.Point(442, 306)
        Me.kou15.Name = "kou15"
        Me.kou15.Size = New System.Drawing.Size(270, 23)
        Me.kou15.TabIndex = 80
        Me.kou15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou15.Visible = False
        '
        'kou14
        '
        Me.kou14.AllowDrop = True
        Me.kou14.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou14.ForeColor = System.Drawing.Color.White
        Me.kou14.Location = New System.Drawing.Point(442, 268)
        Me.kou14.Name = "kou14"
        Me.kou14.Size = New System.Drawing.Size(270, 23)
        Me.kou14.TabIndex = 79
        Me.kou14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou14.Visible = False
        '
        'kou13
        '
        Me.kou13.AllowDrop = True
        Me.kou13.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou13.ForeColor = System.Drawing.Color.White
        Me.kou13.Location = New System.Drawing.Point(442, 230)
        Me.kou13.Name = "kou13"
        Me.kou13.Size = New System.Drawing.Size(270, 23)
        Me.kou13.TabIndex = 78
        Me.kou13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou13.Visible = False
        '
        'kou12
        '
        Me.kou12.AllowDrop = True
        Me.kou12.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou12.ForeColor = System.Drawing.Color.White
        Me.kou12.Location = New System.Drawing.Point(442, 192)
        Me.kou12.Name = "kou12"
        Me.kou12.Size = New System.Drawing.Size(270, 23)
        Me.kou12.TabIndex = 77
        Me.kou12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou12.Visible = False
        '
        'kou11
        '
        Me.kou11.AllowDrop = True
        Me.kou11.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou11.ForeColor = System.Drawing.Color.White
        Me.kou11.Location = New System.Drawing.Point(442, 154)
        Me.kou11.Name = "kou11"
        Me.kou11.Size = New System.Drawing.Size(270, 23)
        Me.kou11.TabIndex = 76
        Me.kou11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou11.Visible = False
        '
        'kou10
        '
        Me.kou10.AllowDrop = True
        Me.kou10.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou10.ForeColor = System.Drawing.Color.White
        Me.kou10.Location = New System.Drawing.Point(442, 116)
        Me.kou10.Name = "kou10"
        Me.kou10.Size = New System.Drawing.Size(270, 23)
        Me.kou10.TabIndex = 75
        Me.kou10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou10.Visible = False
        '
        'kou9
        '
        Me.kou9.AllowDrop = True
        Me.kou9.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou9.ForeColor = System.Drawing.Color.White
        Me.kou9.Location = New System.Drawing.Point(442, 78)
        Me.kou9.Name = "kou9"
        Me.kou9.Size = New System.Drawing.Size(270, 23)
        Me.kou9.TabIndex = 74
        Me.kou9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou9.Visible = False
        '
        'kou8
        '
        Me.kou8.AllowDrop = True
        Me.kou8.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou8.ForeColor = System.Drawing.Color.White
        Me.kou8.Location = New System.Drawing.Point(442, 40)
        Me.kou8.Name = "kou8"
        Me.kou8.Size = New System.Drawing.Size(270, 23)
        Me.kou8.TabIndex = 73
        Me.kou8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou8.Visible = False
        '
        'kou7
        '
        Me.kou7.AllowDrop = True
        Me.kou7.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou7.ForeColor = System.Drawing.Color.White
        Me.kou7.Location = New System.Drawing.Point(79, 306)
        Me.kou7.Name = "kou7"
        Me.kou7.Size = New System.Drawing.Size(270, 23)
        Me.kou7.TabIndex = 72
        Me.kou7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou7.Visible = False
        '
        'kou6
        '
        Me.kou6.AllowDrop = True
        Me.kou6.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou6.ForeColor = System.Drawing.Color.White
        Me.kou6.Location = New System.Drawing.Point(79, 268)
        Me.kou6.Name = "kou6"
        Me.kou6.Size = New System.Drawing.Size(270, 23)
        Me.kou6.TabIndex = 71
        Me.kou6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou6.Visible = False
        '
        'kou5
        '
        Me.kou5.AllowDrop = True
        Me.kou5.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou5.ForeColor = System.Drawing.Color.White
        Me.kou5.Location = New System.Drawing.Point(79, 230)
        Me.kou5.Name = "kou5"
        Me.kou5.Size = New System.Drawing.Size(270, 23)
        Me.kou5.TabIndex = 70
        Me.kou5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou5.Visible = False
        '
        'kou4
        '
        Me.kou4.AllowDrop = True
        Me.kou4.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou4.ForeColor = System.Drawing.Color.White
        Me.kou4.Location = New System.Drawing.Point(79, 192)
        Me.kou4.Name = "kou4"
        Me.kou4.Size = New System.Drawing.Size(270, 23)
        Me.kou4.TabIndex = 69
        Me.kou4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou4.Visible = False
        '
        'kou3
        '
        Me.kou3.AllowDrop = True
        Me.kou3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou3.ForeColor = System.Drawing.Color.White
        Me.kou3.Location = New System.Drawing.Point(79, 154)
        Me.kou3.Name = "kou3"
        Me.kou3.Size = New System.Drawing.Size(270, 23)
        Me.kou3.TabIndex = 68
        Me.kou3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou3.Visible = False
        '
        'kou2
        '
        Me.kou2.AllowDrop = True
        Me.kou2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou2.ForeColor = System.Drawing.Color.White
        Me.kou2.Location = New System.Drawing.Point(79, 116)
        Me.kou2.Name = "kou2"
        Me.kou2.Size = New System.Drawing.Size(270, 23)
        Me.kou2.TabIndex = 67
        Me.kou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kou2.Visible = False
        '
        'kou1
        '
        Me.kou1.AllowDrop = True
        Me.kou1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou1.ForeColor = System.Drawing.Color.White
        Me.kou1.Location = New System.Drawing.Point(79, 78)
        Me.kou1.Name = "kou1"
        Me.kou1.Size = New System.Drawing.Size(270, 23)
        Me.kou1.TabIndex = 66
        Me.kou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kou0
        '
        Me.kou0.AllowDrop = True
        Me.kou0.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kou0.ForeColor = System.Drawing.Color.White
        Me.kou0.Location = New System.Drawing.Point(79, 40)
        Me.kou0.Name = "kou0"
        Me.kou0.Size = New System.Drawing.Size(270, 23)
        Me.kou0.TabIndex = 65
        Me.kou0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kcancel
        '
        Me.kcancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kcancel.ForeColor = System.Drawing.Color.White
        Me.kcancel.Location = New System.Drawing.Point(492, 364)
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
        'scancel
        '
        Me.scancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.scancel.ForeColor = System.Drawing.Color.White
        Me.scancel.Location = New System.Drawing.Point(27, 364)
        Me.scancel.Name = "scancel"
        Me.scancel.Size = New System.Drawing.Size(270, 23)
        Me.scancel.TabIndex = 81
        Me.scancel.Text = "倉庫メニューに戻る"
        Me.scancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'poi
        '
        Me.poi.AllowDrop = True
        Me.poi.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.poi.ForeColor = System.Drawing.Color.White
        Me.poi.Location = New System.Drawing.Point(303, 364)
        Me.poi.Name = "poi"
        Me.poi.Size = New System.Drawing.Size(183, 23)
        Me.poi.TabIndex = 82
        Me.poi.Text = "捨てる"
        Me.poi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kouko1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.poi)
        Me.Controls.Add(Me.scancel)
        Me.Controls.Add(Me.kou15)
        Me.Controls.Add(Me.kou14)
        Me.Controls.Add(Me.kou13)
        Me.Controls.Add(Me.kou12)
        Me.Controls.Add(Me.kou11)
        Me.Controls.Add(Me.kou10)
        Me.Controls.Add(Me.kou9)
        Me.Controls.Add(Me.kou8)
        Me.Controls.Add(Me.kou7)
        Me.Controls.Add(Me.kou6)
        Me.Controls.Add(Me.kou5)
        Me.Controls.Add(Me.kou4)
        Me.Controls.Add(Me.kou3)
        Me.Controls.Add(Me.kou2)
        Me.Controls.Add(Me.kou1)
        Me.Controls.Add(Me.kou0)
        Me.Controls.Add(Me.kcancel)
        Me.Controls.Add(Me.help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "kouko1"
        Me.Text = "鉱石倉庫"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents kou15 As System.Windows.Forms.Label
    Friend WithEvents kou14 As System.Windows.Forms.Label
    Friend WithEvents kou13 As System.Windows.Forms.Label
    Friend WithEvents kou12 As System.Windows.Forms.Label
    Friend WithEvents kou11 As System.Windows.Forms.Label
    Friend WithEvents kou10 As System.Windows.Forms.Label
    Friend WithEvents kou9 As System.Windows.Forms.Label
    Friend WithEvents kou8 As System.Windows.Forms.Label
    Friend WithEvents kou7 As System.Windows.Forms.Label
    Friend WithEvents kou6 As System.Windows.Forms.Label
    Friend WithEvents kou5 As System.Windows.Forms.Label
    Friend WithEvents kou4 As System.Windows.Forms.Label
    Friend WithEvents kou3 As System.Windows.Forms.Label
    Friend WithEvents kou2 As System.Windows.Forms.Label
    Friend WithEvents kou1 As System.Windows.Forms.Label
    Friend WithEvents kou0 As System.Windows.Forms.Label
    Friend WithEvents kcancel As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents scancel As System.Windows.Forms.Label
    Friend WithEvents poi As System.Windows.Forms.Label
End Class
