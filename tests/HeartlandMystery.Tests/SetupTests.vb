''' <summary>
''' Exercises the setup screen's Continue: the cards it sets aside and deals, the player and guess
''' tables it builds, the messages that refuse a bad setup, and the per-person card messages shown
''' before the board appears.
''' </summary>
Public Class SetupTests
    <Fact>
    Sub ContinueSetsOneCardOfEachKindAsideAndDealsTheRestInTurnPersonsFirst()
        Dim f = Open()
        Setup(f, {"Tim"}, {"Georgie", "Lou"})
        Dim cards = Table(f, "tblC")
        Dim answer = cards.Select("PlayerNumber='0'")
        Assert.Equal({"H", "L", "P"}, answer.Select(Function(r) CStr(r("Type"))).OrderBy(Function(t) t).ToArray())
        Dim perPlayer = From r In cards.Select("PlayerNumber<>'0'") Group By n = CStr(r("PlayerNumber")) Into Count() Order By n
        Assert.Equal({"1", "2", "3", "4"}, perPlayer.Select(Function(g) g.n).ToArray())
        ' Of 21 cards, three are set aside and 18 are dealt in turn to four players, so players 1
        ' and 2 get a fifth card: 18 = 4 × 4 + 2.
        Assert.Equal({5, 5, 4, 4}, perPlayer.Select(Function(g) g.Count).ToArray())
        Assert.Equal("Tim", Player(f, 1)("CardName"))
        Assert.Equal("PTim", Player(f, 1)("PlayerName"))
        Assert.Equal(2, Table(f, "tblP").Select("Type=3").Length)
        ' One guess-sheet row per player per card: 4 players × 21 cards.
        Assert.Equal(4 * 21, Table(f, "tblGuesses").Rows.Count)
        Assert.True(Ctl(f, "pnlCardSheet").Visible)
        f.Close()
    End Sub

    <Fact>
    Sub ContinueRefusesABlankNameNoPersonAndOnlyOneCharacterIn()
        Dim f = Open()
        Click(Ctl(f, "imgNewGame"))
        Click(Ctl(f, "PSLouP"))
        ' A name made only of spaces counts as blank.
        Ctl(f, "PSLouT").Text = "  "
        Assert.Equal({"Please enter the person's name who will be playing as Lou."}, Boxes(Sub() Click(Ctl(f, "imgPSContinue"))))
        Click(Ctl(f, "PSLouC"))
        Assert.Equal({"You must have at least one person playing."}, Boxes(Sub() Click(Ctl(f, "imgPSContinue"))))
        Click(Ctl(f, "PSLouP"))
        Ctl(f, "PSLouT").Text = "Pat"
        ' Every other character is set to no player, leaving Lou alone.
        For Each c In Characters.Where(Function(n) n <> "Lou")
            Click(Ctl(f, "PS" & c & "NP"))
        Next
        Assert.Equal({"You need one more player to continue."}, Boxes(Sub() Click(Ctl(f, "imgPSContinue"))))
        Assert.True(Ctl(f, "imgPSContinue").Visible)
        ' A refused Continue leaves the setup screen up and builds no card table.
        Assert.Null(GetField(f, "tblC"))
        f.Close()
    End Sub

    <Fact>
    Sub SeveralPersonsAreEachToldTheirOwnCardsThenTheBoardStarts()
        Dim f = Open()
        Dim texts = Setup(f, {"Amy", "Ty"}, {"Georgie"})
        Assert.Equal(4, texts.Count)
        Assert.StartsWith("Because there are multiple players", texts(0))
        For n = 1 To 2
            Dim name = CStr(Player(f, n)("PlayerName"))
            Dim own = Table(f, "tblC").Select("PlayerNumber=" & n, "CardID").Select(Function(r) CStr(r("CardName")))
            ' texts(1) and texts(3) hold each person's cards, listed in CardID order.
            Assert.Equal(name & ", your cards are: " & String.Join(", ", own), texts(2 * n - 1))
        Next
        Assert.Null(Ctl(f, "pnlCardSheet"))
        Assert.NotNull(Square(f, 25, 25))
        Assert.True(Ctl(f, "btnDiceRoll").Visible)
        f.Close()
    End Sub
End Class
