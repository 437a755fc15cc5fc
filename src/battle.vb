<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class battle
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component was added to it, so it is checked
        ' before being disposed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's handle and child
        ' controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Dim Btn As Button
    Dim EBtn As String = ""
    Dim BattleEnd As Boolean = False
    Dim AColor As Integer = 0
    ''' <summary>
    ''' C has no initializer and starts at 0.
    ''' </summary>
    Dim C As Byte
    Dim CBoost As Boolean = False
    Dim KBoost As Boolean = False
    Dim RBoost As Boolean = False
    Dim HumiB As Boolean = False
    Dim Back As Boolean = False
    Dim Counter As Boolean = False
    Dim Swing As Boolean = False
    Dim Slip As Boolean = False
    ''' <summary>
    ''' A Byte holds only 0 to 255. With VB's default overflow checking, going below 0 or above 255
    ''' throws an OverflowException instead of wrapping. The same applies to C, EAir,
    ''' SyohiZumi, ToukiNokori, ESyohiZumi, EToukiNokori, Syohi and ESyohi.
    ''' </summary>
    Dim Air As Byte = 0
    Dim SwayMiss As Boolean = False
    Dim Ykaihi As Boolean = False
    Dim Humikomikaihi As Boolean = False
    Dim Tkaihi As Boolean = False
    Dim Hkaihi As Boolean = False
    Dim Parii As Boolean = False
    Dim Battou As Boolean = False
    Dim Gado As Boolean = False
    ''' <summary>
    ''' The E-prefixed fields repeat the flags above name for name. When a flag is added or removed
    ''' on one side, the other set must change to match.
    ''' </summary>
    Dim ECBoost As Boolean = False
    Dim EKBoost As Boolean = False
    Dim ERBoost As Boolean = False
    Dim EHumiB As Boolean = False
    Dim EBack As Boolean = False
    Dim ECounter As Boolean = False
    Dim ESwing As Boolean = False
    Dim ESlip As Boolean = False
    Dim EAir As Byte = 0
    Dim ESwayMiss As Boolean = False
    Dim EYkaihi As Boolean = False
    Dim EHumikomikaihi As Boolean = False
    Dim ETkaihi As Boolean = False
    Dim EHkaihi As Boolean = False
    Dim EParii As Boolean = False
    Dim EBattou As Boolean = False
    Dim EGado As Boolean = False
    Dim AIChange As Boolean = False

    Dim SyohiZumi As Byte = 0
    Dim ToukiNokori As Byte = 0
    Dim ESyohiZumi As Byte = 0
    Dim EToukiNokori As Byte = 0
    Public Hpwariai As Integer = 0
    Public EHpwariai As Integer = 0

    Dim Damage As Integer = 0
    Dim EDamage As Integer = 0
    Dim Syohi As Byte = 0
    Dim ESyohi As Byte = 0

    ''' <summary>
    ''' Wkind and EWkind have no initializer and start at 0. These weapon fields are Public, so code
    ''' outside the form can set them.
    ''' </summary>
    Public Wkind As Byte
    Public WWeight As Integer = 5
    Public WAp As Integer = 100

    Public EWkind As Byte
    Public EWWeight As Integer = 10
    Public EWAp As Integer = 100

    ''' <summary>
    ''' InitializeComponent must run first, because every control field
    ''' (battle.Controls.Designer.vb) is Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
