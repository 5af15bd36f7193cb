Public Class PRP03D
    Inherits PRP03B
    ' PRP03B with the pay type fixed to 3 (special pay).
    Public Sub New()
        FixPayType("3", "[PRP03D] คำนวณภาษีเงินพิเศษประจำปี")
    End Sub

    Protected Overrides Sub EnableLink()
        MainMenu.NavPRP03D.Enabled = True
    End Sub
End Class
