''' <summary>
''' Checks the board frmMain builds once a game starts: the 625 squares, the place pictures, the
''' pawns and player labels, which squares are hidden under places, and the river values that lead
''' players into each place. Each test opens a board through the Game module's Board helper, then
''' reads the form's controls and private fields by name, and closes the form. Places and Exits are
''' shared by all three tests, and Exits gives the squares that a river walk starts from.
''' </summary>
Public Class BoardTests
    Private Shared ReadOnly Places() As String = {"place_briar_ridge", "place_chicken_coop", "place_heartland_ranch_house", "place_lou_peters_house", "place_maggies_diner", "place_middle", "place_the_barn", "place_the_loft", "place_the_vet", "place_training_pen"}

    ''' <summary>The squares SetTargetForCurrentPlayer leaves each place by, and the start squares.</summary>
    Private Shared ReadOnly Exits As New Dictionary(Of String, Point()) From {
        {"place_heartland_ranch_house", {New Point(22, 7), New Point(18, 3)}},
        {"place_training_pen", {New Point(17, 14), New Point(24, 8)}},
        {"place_the_barn", {New Point(22, 18), New Point(23, 18)}},
        {"place_the_vet", {New Point(14, 19), New Point(9, 24), New Point(18, 23)}},
        {"place_briar_ridge", {New Point(7, 21)}},
        {"place_lou_peters_house", {New Point(3, 13), New Point(8, 17)}},
        {"place_maggies_diner", {New Point(8, 9), New Point(4, 12)}},
        {"place_the_loft", {New Point(7, 5)}},
        {"place_chicken_coop", {New Point(13, 8), New Point(9, 5)}},
        {"start", {New Point(17, 1), New Point(1, 13), New Point(25, 7), New Point(18, 25), New Point(25, 17), New Point(1, 6)}}}

    <Fact>
    Sub TheBoardHasItsSquaresPlacesPawnsPlayerListAndFirstTurn()
        ' Georgie is the only person and Jack is left out, so Jack's pawn and the sixth player
        ' label stay hidden.
        Dim f = Board({"Georgie"}, {"Jack"})
        Dim squares = f.Controls.Cast(Of Control).Where(Function(c) c.Name.StartsWith("BOARD_")).ToList()
        ' That is 25 by 25 squares, with x and y each running from 1 to 25.
        Assert.Equal(625, squares.Count)
        For Each p In Places
            Assert.NotNull(CType(Ctl(f, p), PictureBox).Image)
        Next
        Dim starts As New Dictionary(Of String, Point) From {{"Amy", New Point(17, 1)}, {"Lou", New Point(1, 13)}, {"Georgie", New Point(25, 7)}, {"Ty", New Point(18, 25)}, {"Tim", New Point(1, 6)}}
        ' Rows of Type 3 are skipped; Jack, the one left out, has no entry in starts, so his row
        ' must be among them.
        For Each r As DataRow In Table(f, "tblP").Select("Type<>3")
            Dim s = starts(CStr(r("CardName")))
            Assert.Equal(s, New Point(CInt(r("X")), CInt(r("Y"))))
            Dim pawn = Ctl(f, "Pawn" & CStr(r("CardName")))
            Assert.True(pawn.Visible)
            ' The pawn sits 3 pixels inside its start square's top-left corner, the same offset
            ' that MovePawn is given.
            Assert.Equal(Square(f, s.X, s.Y).Left + 3, pawn.Left)
            Assert.Equal(Square(f, s.X, s.Y).Top + 3, pawn.Top)
            Assert.StartsWith(CStr(r("CardName")), Ctl(f, "lblPlayer" & CStr(r("PlayerNumber"))).Text)
        Next
        Assert.False(Ctl(f, "PawnJack").Visible)
        Assert.False(Ctl(f, "lblPlayer6").Visible)
        Assert.Equal("Georgie / PGeorgie", Ctl(f, "lblPlayer1").Text)
        Assert.Equal(Ctl(f, "lblPlayer1").Top, Ctl(f, "lblPlayerCurrent").Top)
        Assert.Equal("Georgie / PGeorgie, Click Here to Roll the Dice", Ctl(f, "btnDiceRoll").Text)
        f.Close()
    End Sub

    <Fact>
    Sub BoardDataHides625SquaresUnderThePlacesOnly()
        Dim f = Board({"Amy"})
        Dim data = CType(GetField(f, "BoardData"), Integer(,))
        For x = 1 To 25
            For y = 1 To 25
                Dim sq = Square(f, x, y)
                ' A square counts as under a place when its point one pixel inside its top-left
                ' corner falls within a place picture.
                Dim under = Places.Any(Function(p) Ctl(f, p).Bounds.Contains(sq.Left + 1, sq.Top + 1))
                ' Square (7, 21), Briar Ridge's only exit, is exempt. Every other square is marked
                ' 1 in BoardData exactly when it lies under a picture, and marked squares are
                ' exactly the hidden ones.
                Assert.Equal(under AndAlso Not (x = 7 And y = 21), data(x, y) = 1)
                Assert.Equal(data(x, y) = 1, Not sq.Visible)
            Next
        Next
        f.Close()
    End Sub

    <Fact>
    Sub FromEveryExitAndStartSquareTheRiverLeadsDownToEachPlace()
        Dim f = Board({"Amy"})
        For Each p In Places
            Dim picture = Ctl(f, p).Bounds
            For Each kv In Exits.Where(Function(e) e.Key <> p)
                For Each s In kv.Value
                    Dim x = s.X, y = s.Y, v = River(f, p, x, y)
                    ' A start square may already have value 1, but another place's exit must have
                    ' at least 2. No value reaches 99.
                    Assert.InRange(v, If(kv.Key = "start", 1, 2), 98)
                    ' Each step moves to the in-board neighbour with the lowest value and must
                    ' strictly lower it, so the walk cannot loop. For example, from value 5 it
                    ' reaches 1 in at most 4 steps.
                    Do While v > 1
                        Dim nxt = {New Point(x, y - 1), New Point(x + 1, y), New Point(x, y + 1), New Point(x - 1, y)}.
                            Where(Function(n) n.X >= 1 And n.X <= 25 And n.Y >= 1 And n.Y <= 25).
                            OrderBy(Function(n) River(f, p, n.X, n.Y)).First()
                        Assert.True(River(f, p, nxt.X, nxt.Y) < v, p & " stuck at " & x & "," & y)
                        x = nxt.X : y = nxt.Y : v = River(f, p, x, y)
                        Assert.True(Square(f, x, y).Visible)
                    Loop
                    Dim here = Square(f, x, y).Bounds
                    ' Growing the square by 2 pixels lets a square that only touches the picture's
                    ' edge count as beside it.
                    here.Inflate(2, 2)
                    Assert.True(picture.IntersectsWith(here), p & " not beside " & x & "," & y)
                Next
            Next
        Next
        f.Close()
    End Sub
End Class
