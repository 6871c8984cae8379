''' <summary>
''' Plays turns on a board of two persons and four others: rolling and moving by square distance,
''' refused moves, entering and leaving places by river value, minimum rolls between places, and
''' passage places that offer a warp or a roll. TurnAt starts player 1's turn inside a given place.
''' </summary>
Public Class TurnTests
    Private Shared ReadOnly TwoPersons() As String = {"Amy", "Ty"}
    Private Shared ReadOnly Others() As String = {"Georgie", "Lou", "Tim", "Jack"}

    <Fact>
    Sub APersonRollsTheDiceAndMovesWithinTheRoll()
        Dim f = Board(TwoPersons, Others)
        Dim r = Player(f, 1)
        Click(Ctl(f, "btnDiceRoll"))
        Dim roll = CInt(GetField(f, "intPlayerDiceRoll"))
        Assert.InRange(roll, 1, 6)
        Assert.True(CBool(GetField(f, "blnPlayerIsMoving")))
        Assert.Contains("move your player " & roll & " place", Ctl(f, "btnDiceRoll").Text)
        Dim x0 = CInt(r("X")), y0 = CInt(r("Y"))
        ' Picks the first visible square whose row plus column distance from player 1 equals the
        ' roll exactly and that player 2 does not hold; from (5,5) with a roll of 3, (2,5)
        ' qualifies.
        Dim target = (From x In Enumerable.Range(1, 25) From y In Enumerable.Range(1, 25)
                      Where Math.Abs(x - x0) + Math.Abs(y - y0) = roll AndAlso Square(f, x, y).Visible AndAlso Not (CInt(Player(f, 2)("X")) = x And CInt(Player(f, 2)("Y")) = y)
                      Select New Point(x, y)).First()
        Click(Square(f, target.X, target.Y))
        Assert.Equal(target, New Point(CInt(r("X")), CInt(r("Y"))))
        Assert.Equal(Square(f, target.X, target.Y).Left + 3, Ctl(f, "Pawn" & CStr(r("CardName"))).Left)
        Assert.Equal(2, GetField(f, "intCurrentPlayer"))
        ' After the move the turn passes and the dice button names player 2's character.
        Assert.StartsWith(CStr(Player(f, 2)("CardName")), Ctl(f, "btnDiceRoll").Text)
        f.Close()
    End Sub

    <Fact>
    Sub AMoveBeyondTheRollOrOntoATakenSquareIsRefused()
        Dim f = Board(TwoPersons, Others)
        PutPlayer1(f, 9, 9, "Game Board", 2)
        Player(f, 2)("X") = 9 : Player(f, 2)("Y") = 10
        ' With a roll of 2 from (9,9), (9,12) is 3 away, (9,10) holds player 2 and (9,9) is where
        ' player 1 stands, so each click is refused and the turn stays with player 1.
        Click(Square(f, 9, 12))
        Click(Square(f, 9, 10))
        Click(Square(f, 9, 9))
        Assert.Equal(New Point(9, 9), New Point(CInt(Player(f, 1)("X")), CInt(Player(f, 1)("Y"))))
        Assert.True(CBool(GetField(f, "blnPlayerIsMoving")))
        Assert.Equal(1, GetField(f, "intCurrentPlayer"))
        ' (9,11) is exactly 2 away and free, so the move is taken and the turn passes.
        Click(Square(f, 9, 11))
        Assert.Equal(11, CInt(Player(f, 1)("Y")))
        Assert.Equal(2, GetField(f, "intCurrentPlayer"))
        f.Close()
    End Sub

    <Fact>
    Sub APersonEntersAPlaceAndLeavesItWithinItsRiverValue()
        Dim f = Board(TwoPersons, Others)
        Dim v = River(f, "The Loft", 9, 6)
        ' A roll one short of the place's river value fails to enter; raising the roll to that
        ' value succeeds.
        PutPlayer1(f, 9, 6, "Game Board", v - 1)
        Click(Ctl(f, "place_the_loft"))
        Assert.Equal("Game Board", Player(f, 1)("Location"))
        SetField(f, "intPlayerDiceRoll", v)
        Click(Ctl(f, "place_the_loft"))
        Assert.Equal("The Loft", Player(f, 1)("Location"))
        Assert.Equal(New Point(2, 2), New Point(CInt(Player(f, 1)("X")), CInt(Player(f, 1)("Y"))))
        Assert.Equal("Guess", Ctl(f, "ActionGuess").Text)
        Assert.True(Ctl(f, "ActionGuess").Visible)
        Assert.Equal("Move to the Barn", Ctl(f, "ActionWarp").Text)

        Dim away = River(f, "place_the_loft", 8, 7)
        SetField(f, "intPlayerDiceRoll", away - 1)
        ' Leaving works the same way: a roll one short of River's value for (8,7) keeps player 1
        ' in the Loft, and the exact value puts them back on the board.
        SetField(f, "blnPlayerIsMoving", True)
        Click(Square(f, 8, 7))
        Assert.Equal("The Loft", Player(f, 1)("Location"))
        SetField(f, "intPlayerDiceRoll", away)
        Click(Square(f, 8, 7))
        Assert.Equal("Game Board", Player(f, 1)("Location"))
        Assert.Equal(7, CInt(Player(f, 1)("Y")))
        f.Close()
    End Sub

    <Fact>
    Sub PlaceToPlaceMovesNeedTheirListedMinimumRoll()
        Dim f = Board(TwoPersons, Others)
        PutPlayer1(f, 2, 8, "Maggie's Diner", 3)
        Click(Ctl(f, "place_lou_peters_house"))
        Assert.Equal("Maggie's Diner", Player(f, 1)("Location"))
        SetField(f, "intPlayerDiceRoll", 4)
        Click(Ctl(f, "place_lou_peters_house"))
        Assert.Equal("Lou and Peter's House", Player(f, 1)("Location"))
        ' Even 6, the highest die, does not move player 1 from Lou and Peter's House to the Barn.
        PutPlayer1(f, 2, 15, "Lou and Peter's House", 6)
        Click(Ctl(f, "place_the_barn"))
        Assert.Equal("Lou and Peter's House", Player(f, 1)("Location"))
        f.Close()
    End Sub

    ''' <summary>Player 1's turn begins in the given place.</summary>
    Private Shared Function TurnAt(location As String) As frmMain
        Dim f = Board(TwoPersons, Others)
        Player(f, 1)("Location") = location
        ' Setting player 0 makes NextTurn start player 1's turn, where the place's own actions are
        ' offered.
        SetField(f, "intCurrentPlayer", 0)
        CallMethod(f, "NextTurn")
        Return f
    End Function

    <Fact>
    Sub AtAPassagePlaceAPersonMovesToItsOtherEndAndMayGuess()
        Dim f = TurnAt("Briar Ridge")
        ' At a passage place the dice button stays hidden behind ActionRoll until the player
        ' chooses.
        Assert.True(Ctl(f, "ActionRoll").Visible)
        Assert.False(Ctl(f, "btnDiceRoll").Visible)
        Assert.Equal("Move to the Heartland Ranch House", Ctl(f, "ActionWarp").Text)
        Click(Ctl(f, "ActionWarp"))
        Assert.Equal("Heartland Ranch House", Player(f, 1)("Location"))
        Assert.Equal(Square(f, 20, 3).Left + 3, Ctl(f, "Pawn" & CStr(Player(f, 1)("CardName"))).Left)
        Assert.True(Ctl(f, "ActionGuess").Visible)
        Assert.False(Ctl(f, "ActionWarp").Visible)
        ' The warp sets the guess location to the place reached.
        Assert.Equal("Heartland Ranch House", GetField(f, "strGuessLocation"))
        f.Close()
    End Sub

    <Fact>
    Sub AtAPassagePlaceAPersonMayRollTheDiceInstead()
        Dim f = TurnAt("The Barn")
        Assert.Equal("Move to the Loft", Ctl(f, "ActionWarp").Text)
        Click(Ctl(f, "ActionRoll"))
        Assert.False(Ctl(f, "ActionWarp").Visible)
        Assert.True(Ctl(f, "btnDiceRoll").Visible)
        Assert.True(CBool(GetField(f, "blnPlayerIsMoving")))
        f.Close()
    End Sub
End Class
