''' <summary>
''' Drives frmMain through an ordinary guess and a final guess: which choice controls show, Continue
''' waiting for both a person and a horse, how the other players answer, and how a wrong final guess
''' puts player 1 out. Enter starts each test with player 1 inside a place.
''' </summary>
Public Class GuessTests
    ''' <summary>Player 1 enters a place from the square beside it.</summary>
    Private Shared Sub Enter(f As frmMain, picture As String, x As Integer, y As Integer)
        PutPlayer1(f, x, y, "Game Board", 6)
        Click(Ctl(f, picture))
    End Sub

    <Fact>
    Sub AGuessNeedsAPersonAndAHorseThenEachOtherPlayerAnswers()
        Dim f = Board({"Amy", "Ty"}, {"Georgie", "Jack", "Tim"})
        Enter(f, "place_maggies_diner", 8, 9)
        Click(Ctl(f, "ActionGuess"))
        Assert.True(Ctl(f, "CHAmy").Visible And Ctl(f, "CHSugarfoot").Visible)
        Assert.False(Ctl(f, "CHBarn").Visible)
        Assert.Equal("Maggie's Diner", Ctl(f, "CHLocationB").Text)
        ' Continue with nothing chosen does not end the guess, so the picks made afterwards still
        ' count.
        Click(Ctl(f, "lblContinue"))
        Click(Ctl(f, "CHGeorgie"))
        Click(Ctl(f, "lblContinue"))
        ' With only a person picked, Continue stays and no answer line shows yet, because a horse
        ' is still missing.
        Assert.True(Ctl(f, "lblContinue").Visible)
        Assert.False(Ctl(f, "CG1").Visible)
        Click(Ctl(f, "CHPegasus"))
        Click(Ctl(f, "lblContinue"))
        Assert.False(Ctl(f, "lblContinue").Visible)

        Dim guessed = {"Georgie", "Pegasus", "Maggie's Diner"}
        For n = 2 To 3
            Dim text = Ctl(f, "CG" & n - 1).Text
            ' Type 1 players are asked to show a card; the other players' answers are checked
            ' against the cards dealt to them.
            If CInt(Player(f, n)("Type")) = 1 Then
                Assert.Equal("Player " & n & ", show Player 1 a card if you have one.", text)
            Else
                ' With more than one person in the game a computer shows the card's number, not its name.
                Dim held = Table(f, "tblC").Select("PlayerNumber=" & n).Where(Function(r) guessed.Contains(CStr(r("CardName")))).Select(Function(r) CStr(r("CardID"))).ToList()
                If held.Count = 0 Then
                    Assert.Equal("Player " & n & " did not show a card.", text)
                Else
                    ' Stripping the fixed prefix leaves the shown card's ID, which must be one of
                    ' that player's cards among the three guessed.
                    Assert.Contains(text.Replace("Player " & n & " shows card ", ""), held)
                End If
            End If
        Next
        Assert.Equal("Click here to Continue...", Ctl(f, "CGC").Text)
        Click(Ctl(f, "CGC"))
        Assert.False(Ctl(f, "CG1").Visible)
        Assert.False(Ctl(f, "CHAmy").Visible)
        Assert.Equal(2, GetField(f, "intCurrentPlayer"))
        f.Close()
    End Sub

    <Fact>
    Sub AWrongFinalGuessPutsThePlayerOutAndTheTurnSkipsThem()
        Dim f = Board({"Amy", "Ty", "Tim"}, {"Georgie", "Jack", "Lou"})
        Enter(f, "place_middle", 16, 12)
        Assert.Equal("Final Guess", Ctl(f, "ActionGuess").Text)
        Click(Ctl(f, "ActionGuess"))
        Assert.True(Ctl(f, "CHBarn").Visible And Ctl(f, "CHVet").Visible)
        Assert.False(Ctl(f, "CHLocationB").Visible)
        Click(Ctl(f, "CHAmy"))
        Click(Ctl(f, "CHHarley"))
        Click(Ctl(f, "lblContinue"))
        Assert.True(Ctl(f, "lblContinue").Visible)
        ' Which place is set aside (PlayerNumber 0) depends on the deal, so the test picks the
        ' other of the Barn and the Vet to make the final guess surely wrong.
        Dim barnIsTheAnswer = Table(f, "tblC").Select("CardName='The Barn' AND PlayerNumber='0'").Length = 1
        Click(Ctl(f, If(barnIsTheAnswer, "CHVet", "CHBarn")))
        Click(Ctl(f, "lblContinue"))
        Assert.Equal("Sorry, wrong guess!", Ctl(f, "lblFinalGuessMessage").Text)
        Assert.True(CBool(Player(f, 1)("PlayerIsOut")))
        Assert.Equal(Color.Gray, Ctl(f, "lblPlayer1").ForeColor)
        Assert.False(Ctl(f, "CHBarn").Visible)
        Assert.Equal(2, GetField(f, "intCurrentPlayer"))
        ' With three players, the turn after player 3 wraps to player 1, who is out, so NextTurn
        ' lands on player 2.
        SetField(f, "intCurrentPlayer", 3)
        CallMethod(f, "NextTurn")
        Assert.Equal(2, GetField(f, "intCurrentPlayer"))
        f.Close()
    End Sub
End Class
