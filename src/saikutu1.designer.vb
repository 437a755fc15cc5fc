<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class saikutu1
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tetu1 = New System.Windows.Forms.Label()
        Me.tetu2 = New System.Windows.Forms.Label()
        Me.koutetu = New System.Windows.Forms.Label()
        Me.misuriru = New System.Windows.Forms.Label()
        Me.oriharu = New System.Windows.Forms.Label()
        Me.adaman = New System.Windows.Forms.Label()
        Me.kurisutaru = New System.Windows.Forms.Label()
        Me.kokuyou = New System.Windows.Forms.Label()
        Me.kobit = New System.Windows.Forms.Label()
        Me.cancel = New System.Windows.Forms.Label()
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
        Me.help.TabIndex = 7
        Me.help.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(68, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(660, 5)
        Me.Label4.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(68, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(660, 5)
        Me.Label3.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(723, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(5, 243)
        Me.Label2.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(68, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(5, 243)
        Me.Label1.TabIndex = 37
        '
        'tetu1
        '
        Me.tetu1.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tetu1.Location = New System.Drawing.Point(98, 112)
        Me.tetu1.Name = "tetu1"
        Me.tetu1.Size = New System.Drawing.Size(270, 23)
        Me.tetu1.TabIndex = 36
        Me.tetu1.Text = "鉄鋼採掘場１"
        Me.tetu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tetu2
        '
        Me.tetu2.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tetu2.Location = New System.Drawing.Point(98, 154)
        Me.tetu2.Name = "tetu2"
        Me.tetu2.Size = New System.Drawing.Size(270, 23)
        Me.tetu2.TabIndex = 41
        Me.tetu2.Text = "鉄鋼採掘場２"
        Me.tetu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'koutetu
        '
        Me.koutetu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.koutetu.Location = New System.Drawing.Point(98, 196)
        Me.koutetu.Name = "koutetu"
        Me.koutetu.Size = New System.Drawing.Size(270, 23)
        Me.koutetu.TabIndex = 42
        Me.koutetu.Text = "鋼鉄採掘場"
        Me.koutetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'misuriru
        '
        Me.misuriru.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.misuriru.Location = New System.Drawing.Point(98, 238)
        Me.misuriru.Name = "misuriru"
        Me.misuriru.Size = New System.Drawing.Size(270, 23)
        Me.misuriru.TabIndex = 43
        Me.misuriru.Text = "ミスリル採掘場"
        Me.misuriru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'oriharu
        '
        Me.oriharu.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oriharu.Location = New System.Drawing.Point(98, 280)
        Me.oriharu.Name = "oriharu"
        Me.oriharu.Size = New System.Drawing.Size(270, 23)
        Me.oriharu.TabIndex = 44
        Me.oriharu.Text = "オリハルコン採掘場"
        Me.oriharu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'adaman
        '
        Me.adaman.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.adaman.Location = New System.Drawing.Point(435, 112)
        Me.adaman.Name = "adaman"
        Me.adaman.Size = New System.Drawing.Size(270, 23)
        Me.adaman.TabIndex = 45
        Me.adaman.Text = "アダマンタイト採掘場"
        Me.adaman.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kurisutaru
        '
        Me.kurisutaru.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kurisutaru.Location = New System.Drawing.Point(435, 154)
        Me.kurisutaru.Name = "kurisutaru"
        Me.kurisutaru.Size = New System.Drawing.Size(270, 23)
        Me.kurisutaru.TabIndex = 46
        Me.kurisutaru.Text = "クリスタル採掘場"
        Me.kurisutaru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kokuyou
        '
        Me.kokuyou.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kokuyou.Location = New System.Drawing.Point(435, 196)
        Me.kokuyou.Name = "kokuyou"
        Me.kokuyou.Size = New System.Drawing.Size(270, 23)
        Me.kokuyou.TabIndex = 47
        Me.kokuyou.Text = "黒曜石採掘場"
        Me.kokuyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kobit
        '
        Me.kobit.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kobit.Location = New System.Drawing.Point(435, 238)
        Me.kobit.Name = "kobit"
        Me.kobit.Size = New System.Drawing.Size(270, 23)
        Me.kobit.TabIndex = 48
        Me.kobit.Text = "こびっとの館"
        Me.kobit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.kobit.Visible = False
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cancel.Location = New System.Drawing.Point(435, 280)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(270, 23)
        Me.cancel.TabIndex = 49
        Me.cancel.Text = "メインメニューに戻る"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'saikutu1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.kobit)
        Me.Controls.Add(Me.kokuyou)
        Me.Controls.Add(Me.kurisutaru)
        Me.Controls.Add(Me.adaman)
        Me.Controls.Add(Me.oriharu)
        Me.Controls.Add(Me.misuriru)
        Me.Controls.Add(Me.koutetu)
        Me.Controls.Add(Me.tetu2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tetu1)
        Me.Controls.Add(Me.help)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "saikutu1"
        Me.Text = "鉱石採掘"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tetu1 As System.Windows.Forms.Label
    Friend WithEvents tetu2 As System.Windows.Forms.Label
    Friend WithEvents koutetu As System.Windows.Forms.Label
    Friend WithEvents misuriru As System.Windows.Forms.Label
    Friend WithEvents oriharu As System.Windows.Forms.Label
    Friend WithEvents adaman As System.Windows.Forms.Label
    Friend WithEvents kurisutaru As System.Windows.Forms.Label
    Friend WithEvents kokuyou As System.Windows.Forms.Label
    Friend WithEvents kobit As System.Windows.Forms.Label
    Friend WithEvents cancel As System.Windows.Forms.Label
End Class
