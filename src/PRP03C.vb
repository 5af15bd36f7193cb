Public Class PRP03C
    Inherits PRP03B
    ' PRP03B with the pay type fixed to 2 (reward).
    Public Sub New()
        FixPayType("2", "[PRP03C] คำนวณภาษีเงินรางวัลประจำปี")
    End Sub

    Protected Overrides Sub EnableLink()
        MainMenu.NavPRP03C.Enabled = True
    End Sub
End Class
