Imports Timer
Imports Xunit

Public Class GestioneTests

    ' The countdown draws each part as two characters, tens then units.
    <Fact>
    Public Sub Countdown_splits_seconds_into_two_character_parts()
        Assert.Equal({"01", "02", "05"}, {Gestione.Ore(3725), Gestione.Minuti(3725), Gestione.Secondi(3725)})
        Assert.Equal({"12", "34", "56"}, {Gestione.Ore(45296), Gestione.Minuti(45296), Gestione.Secondi(45296)})
        Assert.Equal("01", Gestione.Ore(90000))
        Assert.Equal(90, Gestione.Rosso(90))
    End Sub

End Class
