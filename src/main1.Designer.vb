<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents saikutu As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tougijyo As System.Windows.Forms.Label
    Friend WithEvents kajiba As System.Windows.Forms.Label
    Friend WithEvents soko As System.Windows.Forms.Label
    Friend WithEvents sisetu As System.Windows.Forms.Label
    Friend WithEvents uridana As System.Windows.Forms.Label
    Friend WithEvents orosik As System.Windows.Forms.Label
    Friend WithEvents save As System.Windows.Forms.Label
    Friend WithEvents rodo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents namae As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents kinryoku As System.Windows.Forms.Label
    Friend WithEvents gijyutu As System.Windows.Forms.Label
    Friend WithEvents tairyoku As System.Windows.Forms.Label
    Friend WithEvents syunbin As System.Windows.Forms.Label
    Friend WithEvents sikin As System.Windows.Forms.Label
    Friend WithEvents timeido As System.Windows.Forms.Label
    Friend WithEvents syu As System.Windows.Forms.Label
    Friend WithEvents tuki As System.Windows.Forms.Label
    Friend WithEvents nen As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents clear As System.Windows.Forms.Label
    Friend WithEvents neru As System.Windows.Forms.Label
    Friend WithEvents bukisu As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ijihi As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Private Btn As System.Windows.Forms.Label
End Class
