Partial Public Class battle

    ''' <summary>
    ''' The player's attack as it lands, called from Timer_Tick when the player's bar runs out. It
    ''' returns the damage to the enemy, which becomes EDamage. The breath arguments keep the
    ''' player's first, as in EDCheck. A miss returns 0 and leaves the player in a whiff (Swing).
    ''' </summary>
    Private Function DCheck(ByVal Wkind As Byte, ByVal kokyu As Integer, ByVal ekokyu As Integer, ByVal maai As String) As Integer
        ' The captions of 加速斬 and 超強撃 carry a line break. Without it they read as AI's names.
        Dim Waza As String = Replace(Btn.Text, vbCrLf, "")
        Syohi += Syohiryo(Waza)
        ' 刀 stays drawn after a 抜刀 attack, which unlocks the normal attacks in wait_Tick.
        If Waza = "抜刀（強横）" Or Waza = "抜刀（強縦）" Then Battou = True
        Dim Hazure As String = Kaihi(Waza, Wkind, maai, EHkaihi, EYkaihi, ETkaihi, EHumikomikaihi)
        If Hazure <> "" Then
            help.Text = namae.Text + "の" + Waza + "は" + Hazure + vbCrLf + help.Text
            Swing = True
            rengeki.Text = 0
            Return 0
        End If

        ' Damage to the enemy: half of weapon power plus strength, times strength against the
        ' enemy's 体力 (1/2 when they are equal), times breath (1 at 100, 1/3 at 0), and 1.5 times
        ' for a strong attack. WAp 90 and Kin 100 against ETai 100 at full breath give
        ' 190 / 2 * 0.5 = 47.5, returned as 48, about a quarter of that enemy's 200 HP.
        Dim Dmg As Double = (WAp + Kin) / 2 * Kin / (Kin + ETai) * (kokyu + 50) / 150
        If Syohiryo(Waza) = 20 Then Dmg = Dmg * 1.5
        ' Each boost makes its own kind of hit critical: every hit, a counter, or a hit in a combo.
        Dmg = Dmg * Kaisin(Gi, EGi, CBoost Or (KBoost And Counter) Or (RBoost And Val(rengeki.Text) > 0))
        Dmg = Dmg * Bougyo(EParii, EGado, enamae.Text)
        ' 蹴り上げ and かち上げ lift the enemy a little, ブン投げる high (the Pink table in wait_Tick).
        ' A small lift does nothing to a stronger enemy, so it is only given when it works.
        Select Case Waza
            Case "蹴り上げ", "かち上げ"
                If Kin >= EKin Then EAir = 1
            Case "ブン投げる"
                EAir = 2
        End Select
        rengeki.Text = Val(rengeki.Text) + 1
        erengeki.Text = 0
        help.Text = namae.Text + "の" + Waza + "が命中！" + enamae.Text + "に" + CStr(CInt(Dmg)) + "のダメージ！" + vbCrLf + help.Text
        Return CInt(Dmg)
    End Function

    ''' <summary>
    ''' The enemy's attack (EBtn) as it lands, called from Timer_Tick when the enemy's bar runs out.
    ''' It returns the damage to the player, which becomes Damage. The breath arguments keep the
    ''' player's first, so the enemy's own breath is ekokyu. A miss returns 0 and leaves the enemy
    ''' in a whiff (ESwing).
    ''' </summary>
    Private Function EDCheck(ByVal EWkind As Byte, ByVal kokyu As Integer, ByVal ekokyu As Integer, ByVal maai As String) As Integer
        ESyohi += Syohiryo(EBtn)
        If EBtn = "抜刀（強横）" Or EBtn = "抜刀（強縦）" Then EBattou = True
        Dim Hazure As String = Kaihi(EBtn, EWkind, maai, Hkaihi, Ykaihi, Tkaihi, Humikomikaihi)
        If Hazure <> "" Then
            help.Text = enamae.Text + "の" + EBtn + "は" + Hazure + vbCrLf + help.Text
            ESwing = True
            erengeki.Text = 0
            Return 0
        End If

        ' Damage to the player, the rule of DCheck with the sides turned round: half of EWAp plus
        ' EKin, times EKin against the player's 体力, times the enemy's breath, 1.5 for strong.
        Dim Dmg As Double = (EWAp + EKin) / 2 * EKin / (EKin + Tai) * (ekokyu + 50) / 150
        If Syohiryo(EBtn) = 20 Then Dmg = Dmg * 1.5
        Dmg = Dmg * Kaisin(EGi, Gi, ECBoost Or (EKBoost And ECounter) Or (ERBoost And Val(erengeki.Text) > 0))
        Dmg = Dmg * Bougyo(Parii, Gado, namae.Text)
        Select Case EBtn
            Case "蹴り上げ", "かち上げ"
                If EKin >= Kin Then Air = 1
            Case "ブン投げる"
                Air = 2
        End Select
        erengeki.Text = Val(erengeki.Text) + 1
        rengeki.Text = 0
        help.Text = enamae.Text + "の" + EBtn + "が命中！" + namae.Text + "に" + CStr(CInt(Dmg)) + "のダメージ！" + vbCrLf + help.Text
        Return CInt(Dmg)
    End Function

    ''' <summary>
    ''' Why an attack misses, or "" when it lands. W is the attacker's weapon kind, and H, Y, T and Hu
    ''' are the defender's 伏せ, 横飛回避, 飛退回避 and 踏込回避.
    ''' </summary>
    Private Function Kaihi(ByVal Waza As String, ByVal W As Byte, ByVal maai As String, ByVal H As Boolean, ByVal Y As Boolean, ByVal T As Boolean, ByVal Hu As Boolean) As String
        ' The distance as a number: 接 0, 近 1, 中 2, 遠 3.
        Dim Kyori As Integer = InStr("接近中遠", maai) - 1
        ' How far each weapon reaches, as AI attacks with it: 短刀, 手斧 and 刀 only at 接, 細剣 and
        ' 長剣 to 近, 槍, 薙刀, 太刀 and 大剣 to 中, and 大斧 to 遠.
        Dim Todoku As Integer
        Select Case W
            Case 0, 1, 5
                Todoku = 0
            Case 3, 4
                Todoku = 1
            Case 2, 6, 7, 8
                Todoku = 2
            Case Else
                Todoku = 3
        End Select
        ' 伏せ ducks the horizontal cuts, and 横飛回避 sidesteps everything else.
        Dim Yoko As Boolean = (Waza = "弱横斬" Or Waza = "強横斬" Or Waza = "加速斬（横）" Or Waza = "抜刀（強横）")
        If Kyori > Todoku Then
            Return "届かない・・・。"
        ElseIf H And Yoko Then
            Return "伏せてかわされた！"
        ElseIf Y And Not Yoko Then
            Return "横に飛んでかわされた！"
        ElseIf T And Kyori = Todoku Then
            ' One step back takes the defender out of reach.
            Return "飛び退いてかわされた！"
        ElseIf Hu And Todoku >= 2 Then
            ' A long weapon cannot hit a defender who steps inside its swing.
            Return "踏み込んでかわされた！"
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The breath an attack costs: 20 for the strong attacks (the longer bars in jyoko_Click and AI),
    ''' 10 for the rest.
    ''' </summary>
    Private Function Syohiryo(ByVal Waza As String) As Byte
        Select Case Waza
            Case "強横斬", "強縦斬", "強刺突", "加速斬（横）", "加速斬（縦）", "超強撃（縦）", "急所突き", "一閃（強縦）"
                Return 20
        End Select
        Return 10
    End Function

    ''' <summary>
    ''' 1.5 for a critical hit, else 1. With equal 技術 one hit in ten is critical, up to one in five
    ''' against a much weaker 技術; a boost that covers the hit makes it critical for sure. A
    ''' critical hit flashes the form (Critical).
    ''' </summary>
    Private Function Kaisin(ByVal Semeru As Long, ByVal Mamoru As Long, ByVal Boost As Boolean) As Double
        Randomize()
        If Boost Or Rnd() < Semeru / (Semeru + Mamoru) / 5 Then
            Critical.Enabled = True
            help.Text = "会心の一撃！！" + vbCrLf + help.Text
            Return 1.5
        End If
        Return 1
    End Function

    ''' <summary>
    ''' What the defender's guard leaves of the damage: パリィ a quarter, 刀身防御 a half.
    ''' </summary>
    Private Function Bougyo(ByVal P As Boolean, ByVal G As Boolean, ByVal Mamoru As String) As Double
        If P Then
            help.Text = Mamoru + "はパリィで受け流した！" + vbCrLf + help.Text
            Return 0.25
        ElseIf G Then
            help.Text = Mamoru + "は刀身で受け止めた！" + vbCrLf + help.Text
            Return 0.5
        End If
        Return 1
    End Function

End Class
