' When the form loads, calls StoneSet, SubStoneSet and EParaSet in order.
Partial Public Class main1

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call StoneSet(Kouseki)
        Call SubStoneSet(Sozai)
        Call EParaSet(EData)
    End Sub

End Class
