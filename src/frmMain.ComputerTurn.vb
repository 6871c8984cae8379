' Runs a computer player's turn one timer tick at a time, using intComputerMovePhase as a state
' machine: roll a move count of 1 to 6, step the pawn toward its target by following lower river
' values, then name a person, horse and location and collect answers from the other players. The
' current player's row in tblP carries position, target, location and the stuck counter between
' ticks. tblGuesses holds per-card guess counts and Hit flags, which later guesses read. Phase 3
' hands control to NextTurn, phase 8 gathers answers and shows CGC, and phase 9 shows the final
' screen and ends the program; each of these switches the timer off.
Option Explicit On
Option Infer Off

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Timer And Animations"

    ''' <summary>
    ''' Each tick runs one phase of the Select Case and then returns, and the Interval values set
    ''' here pace the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim intLeft As Integer        'pixel x
        Dim intTop As Integer        'pixel y
        Dim intRiver As Integer

        Dim intDirection As Integer
        Dim intX As Integer
        Dim intY As Integer
        Dim pic As PictureBox
        ' row(0) is taken to be the single tblP row for intCurrentPlayer; it is selected again on
        ' every tick, so changes written to it carry over through the table.
        Dim row() As DataRow = tblP.Select("PlayerNumber = " & intCurrentPlayer)
        Dim rowPlayerCard() As DataRow
        Dim rowPerson() As DataRow
        Dim rowHorse() As DataRow
        Dim rowLocation() As DataRow
        Dim j As Integer
        Dim i As Integer

        Dim k As Integer
        Dim cg As Label
        Dim rowOthers() As DataRow
        Dim drP As DataRow
        Dim strShownCard As String


        ' intDirection is a local, so it starts at 0 on every tick; that 0 is how phase 2 detects
        ' that no step was found.
        Select Case intComputerMovePhase

            Case 1      'roll dice
                ' Folds CInt(Rnd * 18), which is 0 to 18, into 1 to 6. For example Rnd = 0.75
                ' gives 13.5, which rounds to 14, plus 6 is 20, and subtracting 6 gives 14, 8,
                ' then 2. A raw 0 gives 6, and 18 gives 24, which folds to 6.
                intComputerMovesLeft = CInt(Rnd() * 18)
                intComputerMovesLeft = intComputerMovesLeft + 6
                Do While intComputerMovesLeft > 6
                    intComputerMovesLeft = intComputerMovesLeft - 6
                Loop
                ' The same blnSmallerScreen choice recurs below: one line break on the smaller
                ' layout and a blank line otherwise.
                If blnSmallerScreen = True Then
                    lblComputerMove.Text &= vbCrLf & "... and gets a " & intComputerMovesLeft & "."
                Else

                    lblComputerMove.Text &= vbCrLf & vbCrLf & "... and gets a " & intComputerMovesLeft & "."
                End If
                Timer1.Interval = 500
                intComputerMovePhase = 2

                'move this round (need to be at a room exit to move out of a room)
            Case 2
                If IsDBNull(row(0)("Target")) = True Then

                    If SetTargetForCurrentPlayer() = True Then
                    Else
                        ' When no target can be set, the turn is forfeited. The timer is off
                        ' during the 3-second pause so that no tick runs while it lasts, and phase
                        ' 3 then ends the turn.
                        lblComputerMove.Text &= vbCrLf & vbCrLf & "Unfortunately, this character is blocked in a room and will forfeit their turn."
                        Timer1.Enabled = False
                        GamePause(3000)
                        Timer1.Enabled = True
                        intComputerMovePhase = 3
                        Return
                    End If

                End If

                ' Every phase-2 tick uses one move, even when the pawn cannot step or when it
                ' leaves a room.
                intComputerMovesLeft = intComputerMovesLeft - 1

                ' A nonzero intMoveOutOfLocationX holds a pending room exit, and the pawn goes
                ' there before any path-stepping.
                If intMoveOutOfLocationX = 0 Then

                    intX = CInt(row(0)("X"))
                    intY = CInt(row(0)("Y"))

                    ' A river value of 1 at the current square counts as arrival. The target place
                    ' is clicked as a player would click it, with blnGamePlaceClickCalledFromAI
                    ' raised only for that call, and the message is then rebuilt from the player's
                    ' label.
                    If GetRiverData(CStr(row(0)("Target")), intX, intY) = 1 Then

                        pic = CType(Me.Controls(ConvertLocationNameToPlaceString(CStr(row(0)("Target")))), PictureBox)
                        blnGamePlaceClickCalledFromAI = True
                        GamePlaceClick(pic, Nothing)
                        blnGamePlaceClickCalledFromAI = False


                        Select Case intCurrentPlayer 'load computer move message
                            Case 1
                                lblComputerMove.Text = lblPlayer1.Text
                            Case 2
                                lblComputerMove.Text = lblPlayer2.Text
                            Case 3
                                lblComputerMove.Text = lblPlayer3.Text
                            Case 4
                                lblComputerMove.Text = lblPlayer4.Text
                            Case 5
                                lblComputerMove.Text = lblPlayer5.Text
                            Case 6
                                lblComputerMove.Text = lblPlayer6.Text
                        End Select
                        lblComputerMove.Text &= " is at " & row(0)("Target")
                        ' Lowercases a leading " The" in the place name so it reads inside the
                        ' sentence.
                        lblComputerMove.Text = Replace(lblComputerMove.Text, " The", " the")

                        Timer1.Interval = 750
                        ' Location takes the target, strGuessLocation keeps it for the card round,
                        ' and Target is cleared. The Return skips the moves-left check below, so
                        ' arrival goes to phase 4 even when moves remain.
                        row(0)("Location") = row(0)("Target")
                        strGuessLocation = CStr(row(0)("Target"))   'for card game pause
                        row(0)("Target") = DBNull.Value
                        intComputerMovePhase = 4
                        Return
                    End If

                    ' Greedy descent: the neighbours up, right, down and left are checked inside 1
                    ' to 25, and only empty squares count. A neighbour wins only if it is strictly
                    ' lower than the best so far, so a tie keeps the earlier direction. For
                    ' example, current 5, up 4, right 4 and down 3 gives direction 3.
                    intRiver = GetRiverData(CStr(row(0)("Target")), intX, intY)

                    If intY > 1 Then
                        If IsPlayerAtLocation(intX, intY - 1) = False Then
                            If GetRiverData(CStr(row(0)("Target")), intX, intY - 1) < intRiver Then
                                intRiver = GetRiverData(CStr(row(0)("Target")), intX, intY - 1)
                                intDirection = 1
                            End If
                        End If
                    End If

                    If intX < 25 Then
                        If IsPlayerAtLocation(intX + 1, intY) = False Then
                            If GetRiverData(CStr(row(0)("Target")), intX + 1, intY) < intRiver Then
                                intRiver = GetRiverData(CStr(row(0)("Target")), intX + 1, intY)
                                intDirection = 2
                            End If
                        End If
                    End If

                    If intY < 25 Then
                        If IsPlayerAtLocation(intX, intY + 1) = False Then
                            If GetRiverData(CStr(row(0)("Target")), intX, intY + 1) < intRiver Then
                                intRiver = GetRiverData(CStr(row(0)("Target")), intX, intY + 1)
                                intDirection = 3
                            End If
                        End If
                    End If

                    If intX > 1 Then
                        If IsPlayerAtLocation(intX - 1, intY) = False Then
                            If GetRiverData(CStr(row(0)("Target")), intX - 1, intY) < intRiver Then
                                intRiver = GetRiverData(CStr(row(0)("Target")), intX - 1, intY)
                                intDirection = 4
                            End If
                        End If
                    End If


                    ' The pawn control is found by the name "Pawn" plus the player's CardName.
                    pic = CType(Me.Controls("Pawn" & row(0)("CardName")), PictureBox)

                    Select Case intDirection
                        Case 1
                            intY = intY - 1
                        Case 2
                            intX = intX + 1
                        Case 3
                            intY = intY + 1
                        Case 4
                            intX = intX - 1
                    End Select

                    'move stuck protection
                    If intDirection = 0 Then
                        ' No free lower neighbour was found. StuckMoves counts such ticks, and on
                        ' the seventh in a row it resets and a random target replaces the current
                        ' one. Any successful step resets the count to 0.
                        row(0)("StuckMoves") = row(0)("StuckMoves") + 1
                        If row(0)("StuckMoves") = 7 Then
                            row(0)("StuckMoves") = 0
                            row(0)("Target") = GetRandomLocation()
                        End If
                    Else
                        row(0)("StuckMoves") = 0

                        row(0)("X") = intX
                        row(0)("Y") = intY

                        ' Board squares are controls named BOARD_X{x}_Y{y}. The pawn is placed 3
                        ' pixels in from the square's top-left corner; the last MovePawn argument
                        ' is 10 here and 30 for a room exit.
                        intLeft = Me.Controls("BOARD_X" & intX & "_Y" & intY).Left
                        intTop = Me.Controls("BOARD_X" & intX & "_Y" & intY).Top

                        MovePawn(pic, intLeft + 3, intTop + 3, 10)

                    End If

                Else

                    ' Room exit: the pawn jumps to the stored exit square, Location becomes
                    ' LOCATION_GAME_BOARD, and the exit is cleared so that later ticks path-step.
                    pic = CType(Me.Controls("Pawn" & row(0)("CardName")), PictureBox)

                    intX = intMoveOutOfLocationX
                    intY = intMoveOutOfLocationY

                    row(0)("X") = intMoveOutOfLocationX
                    row(0)("Y") = intMoveOutOfLocationY
                    row(0)("Location") = LOCATION_GAME_BOARD

                    intMoveOutOfLocationX = 0
                    intMoveOutOfLocationY = 0

                    intLeft = Me.Controls("BOARD_X" & intX & "_Y" & intY).Left
                    intTop = Me.Controls("BOARD_X" & intX & "_Y" & intY).Top
                    MovePawn(pic, intLeft + 3, intTop + 3, 30)

                End If

                ' Ends the turn when moves run out. For example, a roll of 2 gives two phase-2
                ' ticks and then phase 3. Only a tick that is still in phase 2 reaches this check.
                If intComputerMovePhase = 2 Then
                    If intComputerMovesLeft = 0 Then
                        intComputerMovePhase = 3
                    End If
                End If

                'end of turn phases
            Case 3
                ' The timer stays off, and NextTurn takes over from here.
                Timer1.Enabled = False
                NextTurn()

            Case 4

                ' Reaching LOCATION_MIDDLE_ISLAND makes this the final guess, which changes how
                ' phases 5 to 7 choose cards.
                If row(0)("Location") = LOCATION_MIDDLE_ISLAND Then
                    lblComputerMove.Text &= " and makes final guess:"
                Else
                    lblComputerMove.Text &= " and makes this guess:"
                End If
                intComputerMovePhase = intComputerMovePhase + 1

            Case 5      'person
                ' Candidates are persons not yet marked Hit, with the fewest Guesses first and
                ' RandomSort breaking ties. If exactly one candidate remains and the player is not
                ' at the middle island, a person already marked Hit is named instead and no guess
                ' is counted. Otherwise the first candidate is named and its Guesses rises by one.
                rowPerson = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'P' and HIT='N'", "Guesses, RandomSort")
                If (rowPerson.Length = 1) And (row(0)("Location") <> LOCATION_MIDDLE_ISLAND) Then
                    rowPerson = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'P' and HIT='Y'", "RandomSort")
                    If blnSmallerScreen = True Then
                        lblComputerMove.Text &= vbCrLf & "•  " & rowPerson(0)("CardName")
                    Else

                        lblComputerMove.Text &= vbCrLf & vbCrLf & "•  " & rowPerson(0)("CardName")
                    End If
                    strGuessPerson = CStr(rowPerson(0)("CardName"))
                Else
                    If blnSmallerScreen = True Then
                        lblComputerMove.Text &= vbCrLf & "•  " & rowPerson(0)("CardName")
                    Else

                        lblComputerMove.Text &= vbCrLf & vbCrLf & "•  " & rowPerson(0)("CardName")
                    End If
                    strGuessPerson = CStr(rowPerson(0)("CardName"))
                    rowPerson(0)("Guesses") = rowPerson(0)("Guesses") + 1
                End If
                intComputerMovePhase = intComputerMovePhase + 1

            Case 6     'horse
                ' Horses follow the same rule as persons in phase 5: unshown cards with the fewest
                ' guesses first, and a Hit card named when only one unshown card is left away from
                ' the middle island.
                rowHorse = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'H' and HIT='N'", "Guesses, RandomSort")
                If (rowHorse.Length = 1) And (row(0)("Location") <> LOCATION_MIDDLE_ISLAND) Then
                    rowHorse = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'H' and HIT='Y'", "RandomSort")
                    If blnSmallerScreen = True Then
                        lblComputerMove.Text &= vbCrLf & "•  " & rowHorse(0)("CardName")
                    Else

                        lblComputerMove.Text &= vbCrLf & vbCrLf & "•  " & rowHorse(0)("CardName")
                    End If
                    strGuessHorse = CStr(rowHorse(0)("CardName"))
                Else
                    If blnSmallerScreen = True Then
                        lblComputerMove.Text &= vbCrLf & "•  " & rowHorse(0)("CardName")
                    Else

                        lblComputerMove.Text &= vbCrLf & vbCrLf & "•  " & rowHorse(0)("CardName")
                    End If
                    strGuessHorse = CStr(rowHorse(0)("CardName"))
                    rowHorse(0)("Guesses") = rowHorse(0)("Guesses") + 1
                End If
                intComputerMovePhase = intComputerMovePhase + 1


            Case 7      'location
                If row(0)("Location") = LOCATION_MIDDLE_ISLAND Then

                    ' At the middle island, the first unshown location is named without sorting,
                    ' and phase 9 skips the card round. Elsewhere the guessed location is the
                    ' current one, already held in strGuessLocation.
                    rowLocation = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'L' and HIT='N'")
                    strGuessLocation = CStr(rowLocation(0)("CardName"))

                    If blnSmallerScreen = True Then
                        lblComputerMove.Text &= vbCrLf & "•  " & rowLocation(0)("CardName")
                    Else

                        lblComputerMove.Text &= vbCrLf & vbCrLf & "•  " & rowLocation(0)("CardName")
                    End If
                    intComputerMovePhase = 9 'skip rest
                Else
                    If blnSmallerScreen = True Then
                        lblComputerMove.Text &= vbCrLf & "•  " & row(0)("Location")
                    Else

                        lblComputerMove.Text &= vbCrLf & vbCrLf & "•  " & row(0)("Location")
                    End If
                    intComputerMovePhase = intComputerMovePhase + 1
                End If

            Case 8 'game pause in AI
                ' The timer stays off for the whole card round; every answer is collected inside
                ' this one tick.
                Timer1.Enabled = False
                ' Every other player in the game answers, in player-number order, and asking does
                ' not stop once a card is shown. Result labels are assigned CG1 to CG5 by
                ' position, and a sixth or later responder reuses CG5.
                rowOthers = tblP.Select("Type <> " & PLAYER_TYPE_NOT_PLAYING & " AND PlayerNumber <> " & intCurrentPlayer, "PlayerNumber")
                For j = 0 To rowOthers.Length - 1

                    Select Case j
                        Case 0
                            cg = CG1
                        Case 1
                            cg = CG2
                        Case 2
                            cg = CG3
                        Case 3
                            cg = CG4
                        Case 4
                            cg = CG5
                        Case Else
                            cg = CG5
                    End Select

                    If rowOthers(j)("Type") = PLAYER_TYPE_HUMAN Then
                        lblPersonShowCard.Text = "Player " & rowOthers(j)("PlayerNumber") & ", do you have a card to show?"

                        lblPersonShowCard.Visible = True


                        ' For a human responder, each matching card is offered through
                        ' SetShowCardText in person, horse, location order.
                        rowPlayerCard = tblC.Select("PlayerNumber=" & rowOthers(j)("PlayerNumber"))
                        For k = 1 To 3
                            For i = 0 To rowPlayerCard.Length - 1 'check to see if this player has card(s) to show
                                If (k = 1) And (rowPlayerCard(i)("Type") = "P") Then
                                    If rowPlayerCard(i)("CardName") = strGuessPerson Then
                                        SetShowCardText(strGuessPerson)
                                    End If
                                End If
                                If (k = 2) And (rowPlayerCard(i)("Type") = "H") Then
                                    If rowPlayerCard(i)("CardName") = strGuessHorse Then
                                        SetShowCardText(strGuessHorse)
                                    End If
                                End If
                                If (k = 3) And (rowPlayerCard(i)("Type") = "L") Then
                                    If rowPlayerCard(i)("CardName") = strGuessLocation Then
                                        SetShowCardText(strGuessLocation)
                                    End If
                                End If
                            Next
                        Next


                        ' If no match made ShowCard1 visible, it becomes the "None to show"
                        ' choice.
                        If ShowCard1.Visible = False Then
                            ShowCard1.Text = "None to show"
                            ShowCard1.Visible = True
                        End If

                        ' Clears strShowCardName, then spins on DoEvents so the form keeps
                        ' handling input until a non-empty value arrives. "QUIT" leaves the tick
                        ' at once with the timer still off.
                        strShowCardName = ""
                        Do While strShowCardName = ""
                            Application.DoEvents()
                        Loop
                        If strShowCardName = "QUIT" Then Return
                        lblPersonShowCard.Visible = False
                        ShowCard1.Visible = False
                        ShowCard2.Visible = False
                        ShowCard3.Visible = False
                        ShowCard1.Text = "-"
                        ShowCard2.Text = "-"
                        ShowCard3.Text = "-"

                        ' The buttons are reset to "-" and hidden before the next responder, so
                        ' each human sees only their own choices.
                        If strShowCardName = "None to show" Then
                            cg.Text = "Player " & rowOthers(j)("PlayerNumber") & " did not show a card."
                        Else
                            cg.Text = "Player " & rowOthers(j)("PlayerNumber") & " showed a card."
                            ' Marks Hit on the current player's guess rows whose CardName or
                            ' CardID text equals the reply. Phases 5 to 7 select only rows with
                            ' HIT='N', so a shown card is not guessed again as an unknown.
                            For Each drP In tblGuesses.Rows
                                If drP("PlayerNumber") = intCurrentPlayer Then
                                    If drP("CardName") = strShowCardName Or CStr(drP("CardID")) = strShowCardName Then
                                        drP("Hit") = "Y"
                                    End If
                                End If
                            Next
                        End If

                        cg.Visible = True
                    End If

                    If rowOthers(j)("Type") = PLAYER_TYPE_COMPUTER Then
                        ' Before a computer answers, the result labels of earlier responders are
                        ' made visible.
                        If (j > 0) And (CG1.Visible = False) Then CG1.Visible = True
                        If (j > 1) And (CG2.Visible = False) Then CG2.Visible = True
                        If (j > 2) And (CG3.Visible = False) Then CG3.Visible = True
                        If (j > 3) And (CG4.Visible = False) Then CG4.Visible = True

                        GamePause(750)

                        ' strShownCard ends as the match from the last matching card row, so a
                        ' computer responder does not choose among several matches.
                        strShownCard = ""
                        rowPlayerCard = tblC.Select("PlayerNumber=" & rowOthers(j)("PlayerNumber"))
                        For i = 0 To rowPlayerCard.Length - 1
                            If rowPlayerCard(i)("CardName") = strGuessHorse Then strShownCard = strGuessHorse
                            If rowPlayerCard(i)("CardName") = strGuessLocation Then strShownCard = strGuessLocation
                            If rowPlayerCard(i)("CardName") = strGuessPerson Then strShownCard = strGuessPerson
                        Next

                        If strShownCard = "" Then
                            cg.Text = "Player " & rowOthers(j)("PlayerNumber") & " did not show a card."
                        Else
                            cg.Text = "Player " & rowOthers(j)("PlayerNumber") & " showed a card."
                            ' Only the current player's guess rows are marked, so each computer
                            ' keeps its own record of which cards it has seen.
                            For Each drP In tblGuesses.Rows
                                If drP("PlayerNumber") = intCurrentPlayer Then
                                    If drP("CardName") = strShownCard Then
                                        drP("Hit") = "Y"
                                    End If
                                End If
                            Next
                        End If

                        cg.Visible = True

                    End If
                Next

                ' After all answers, the CGC continue prompt is positioned and shown while the
                ' timer stays off.
                GamePause(750)

                SetCGCTop()
                CGC.Text = "Click here to Continue..."
                CGC.Visible = True

            Case 9
                ' After a final guess, the timer stops, ShowFinalScreen(2) runs, and End then
                ' terminates the application.
                Timer1.Enabled = False
                ShowFinalScreen(2)
                End

        End Select

    End Sub

#End Region

End Class
