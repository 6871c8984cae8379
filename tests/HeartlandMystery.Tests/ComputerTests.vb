''' <summary>
''' Checks how a computer player takes its turn. The cases are walking into a place and guessing,
''' taking a secret passage, heading for Middle Island, being blocked on the board or inside a
''' place, and the form closing while it waits for a person to show a card. In every game Amy is the
''' only person and Georgie is player 2. The tests set rows in tblP and tblGuesses and the form's
''' fields directly, then run NextTurn, SetTargetForCurrentPlayer or Timer1_Tick.
''' </summary>
Public Class ComputerTests
    Private Shared ReadOnly Locations() As String = {"Briar Ridge", "The Chicken Coop", "Heartland Ranch House", "Lou and Peter's House", "Maggie's Diner", "The Barn", "The Loft", "The Training Pen", "The Vet"}

    ''' <summary>
    ''' Amy is the person (player 1) and Georgie the computer (player 2). Player 1 holds the returned
    ''' place, which the computer does not know, and the computer stands beside it and nothing else.
    ''' </summary>
    Private Shared Function BesidePlayer1sPlace(f As frmMain) As String
        ' Takes the first place card dealt to any player, meaning its PlayerNumber is not '0', and
        ' gives it to player 1.
        Dim card = Table(f, "tblC").Select("Type='L' AND PlayerNumber<>'0'")(0)
        card("PlayerNumber") = "1"
        ' Apostrophes are doubled for the Select literal, so Lou and Peter's House becomes 'Lou
        ' and Peter''s House'.
        Table(f, "tblGuesses").Select("PlayerNumber=2 AND CardName='" & CStr(card("CardName")).Replace("'", "''") & "'")(0)("Hit") = "N"
        Dim place = CStr(card("CardName"))
        ' Takes the first free square, scanning x then y, that has river value 1 for this place
        ' and above 1 for every other place.
        Dim spot = (From x In Enumerable.Range(1, 25) From y In Enumerable.Range(1, 25)
                    Where River(f, place, x, y) = 1 AndAlso Locations.All(Function(l) l = place OrElse River(f, l, x, y) > 1) AndAlso Not CBool(CallMethod(f, "IsPlayerAtLocation", x, y))
                    Select New Point(x, y)).First()
        Player(f, 2)("X") = spot.X : Player(f, 2)("Y") = spot.Y
        Return place
    End Function

    Private Shared Sub ComputersTurn(f As frmMain)
        ' Setting player 1 as current makes NextTurn pass the turn on to Georgie.
        SetField(f, "intCurrentPlayer", 1)
        CallMethod(f, "NextTurn")
    End Sub

    <Fact>
    Sub AComputerWalksIntoAPlaceGuessesAndMarksTheCardAPersonShowsIt()
        Dim f = Board({"Amy"}, {"Lou", "Tim", "Ty", "Jack"})
        Dim place = BesidePlayer1sPlace(f)
        ComputersTurn(f)
        Assert.Equal("Georgie rolls the dice...", Ctl(f, "lblComputerMove").Text)
        ' While Boxes closes any message boxes, a timer clicks the visible ShowCard label naming
        ' the place every 100 ms, as player 1 showing it. The wait lasts until CGC appears or 30
        ' seconds pass.
        Dim shown = Boxes(Sub()
                              Dim showCard As New Timer With {.Interval = 100}
                              AddHandler showCard.Tick, Sub()
                                                            Dim c = {"ShowCard1", "ShowCard2", "ShowCard3"}.Select(Function(n) Ctl(f, n)).FirstOrDefault(Function(l) l.Visible AndAlso l.Text = place)
                                                            If c IsNot Nothing Then Click(c)
                                                        End Sub
                              showCard.Start()
                              Assert.True(WaitFor(Function() Ctl(f, "CGC").Visible))
                              showCard.Stop()
                          End Sub)
        Assert.Equal(place, Player(f, 2)("Location"))
        Assert.Contains(" is at ", Ctl(f, "lblComputerMove").Text)
        Assert.Contains("makes this guess", Ctl(f, "lblComputerMove").Text)
        Assert.Equal("Player 1 showed a card.", Ctl(f, "CG1").Text)
        ' Once shown the card, Georgie's guess row for it turns from "N" to "Y".
        Assert.Equal("Y", Table(f, "tblGuesses").Select("PlayerNumber=2 AND CardName='" & place.Replace("'", "''") & "'")(0)("Hit"))
        Click(Ctl(f, "CGC"))
        Assert.Equal(1, GetField(f, "intCurrentPlayer"))
        Assert.True(Ctl(f, "btnDiceRoll").Visible)
        f.Close()
    End Sub

    <Fact>
    Sub AComputerTakesASecretPassageOnlyWhenItsOtherEndIsStillUnknown()
        Dim f = Board({"Amy"}, {"Lou", "Tim", "Ty", "Jack"})
        Player(f, 2)("Location") = "The Loft"
        Dim barn = Table(f, "tblGuesses").Select("PlayerNumber=2 AND CardName='The Barn'")(0)
        ' With The Barn already known, Georgie in The Loft rolls the dice instead of taking the
        ' passage.
        barn("Hit") = "Y"
        ComputersTurn(f)
        Assert.Equal("Georgie rolls the dice...", Ctl(f, "lblComputerMove").Text)
        ' Timer1 is stopped so the rolled moves do not run before the second turn.
        Timer1(f).Enabled = False
        barn("Hit") = "N"
        ComputersTurn(f)
        Timer1(f).Enabled = False
        Assert.Equal("Georgie uses the Secret Passage to The Barn", Ctl(f, "lblComputerMove").Text)
        Assert.Equal("The Barn", Player(f, 2)("Location"))
        Assert.Equal("The Barn", GetField(f, "strGuessLocation"))
        f.Close()
    End Sub

    <Fact>
    Sub WithThreeUnknownsLeftAComputerHeadsForMiddleIsland()
        Dim f = Board({"Amy"}, {"Lou", "Tim", "Ty", "Jack"})
        For Each g As DataRow In Table(f, "tblGuesses").Select("PlayerNumber=2")
            ' Only the cards with PlayerNumber '0' are left unknown ("N"), and every other card is
            ' marked known.
            g("Hit") = If(Table(f, "tblC").Select("PlayerNumber='0' AND CardID=" & CStr(g("CardID"))).Length = 1, "N", "Y")
        Next
        Player(f, 2)("Location") = "The Barn"
        SetField(f, "intCurrentPlayer", 2)
        Assert.True(CBool(CallMethod(f, "SetTargetForCurrentPlayer")))
        Assert.Equal("Middle Island", Player(f, 2)("Target"))
        ' (22, 18) is The Barn's first exit in the board's exit list.
        Assert.Equal(22, GetField(f, "intMoveOutOfLocationX"))
        Assert.Equal(18, GetField(f, "intMoveOutOfLocationY"))
        f.Close()
    End Sub

    <Fact>
    Sub AComputerWhoseWayIsBlockedStaysAndCountsTheStuckStep()
        Dim f = Board({"Amy"}, {"Lou", "Tim", "Ty", "Jack"})
        Player(f, 2)("X") = 9 : Player(f, 2)("Y") = 3 : Player(f, 2)("Target") = "The Loft"
        ' Player 1 stands on (8, 3), right beside Georgie at (9, 3).
        Player(f, 1)("X") = 8 : Player(f, 1)("Y") = 3
        SetField(f, "intCurrentPlayer", 2)
        SetField(f, "intComputerMovePhase", 2)
        SetField(f, "intComputerMovesLeft", 3)
        CallMethod(f, "Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(New Point(9, 3), New Point(CInt(Player(f, 2)("X")), CInt(Player(f, 2)("Y"))))
        Assert.Equal(1, CInt(Player(f, 2)("StuckMoves")))
        ' The blocked step still uses a move: moves left drop from 3 to 2 and StuckMoves becomes
        ' 1.
        Assert.Equal(2, GetField(f, "intComputerMovesLeft"))
        f.Close()
    End Sub

    <Fact>
    Sub AComputerInAPlaceWhoseDoorIsTakenForfeitsItsTurnAndKeepsNoTarget()
        Dim f = Board({"Amy"}, {"Lou", "Tim", "Ty", "Jack"})
        Player(f, 2)("Location") = "The Loft"
        ' (7, 5) is The Loft's only exit, so player 1 standing there blocks it.
        Player(f, 1)("X") = 7 : Player(f, 1)("Y") = 5
        SetField(f, "intCurrentPlayer", 2)
        SetField(f, "intComputerMovePhase", 2)
        CallMethod(f, "Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.Contains("blocked in a room and will forfeit their turn", Ctl(f, "lblComputerMove").Text)
        Assert.Equal(3, GetField(f, "intComputerMovePhase"))
        Assert.Equal("The Loft", Player(f, 2)("Location"))
        Assert.True(IsDBNull(Player(f, 2)("Target")))
        ' No exit square is chosen, so intMoveOutOfLocationX stays 0.
        Assert.Equal(0, GetField(f, "intMoveOutOfLocationX"))
        f.Close()
    End Sub

    <Fact>
    Sub ClosingTheWindowEndsTheWaitForAPersonToShowACard()
        Dim f = Board({"Amy"}, {"Lou", "Tim", "Ty", "Jack"})
        BesidePlayer1sPlace(f)
        ComputersTurn(f)
        Dim closer As New Timer With {.Interval = 100}
        ' The form is closed only once lblPersonShowCard is showing, that is, while the computer
        ' waits for player 1's card.
        AddHandler closer.Tick, Sub() If Ctl(f, "lblPersonShowCard").Visible Then f.Close()
        closer.Start()
        Assert.True(WaitFor(Function() f.IsDisposed))
        closer.Stop()
        ' The wait ends with strShowCardName set to "QUIT" and Timer1 stopped.
        Assert.Equal("QUIT", GetField(f, "strShowCardName"))
        Assert.False(Timer1(f).Enabled)
    End Sub
End Class
