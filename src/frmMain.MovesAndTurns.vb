' Moves the current player's pawn between board places and hands the turn to the next player.
' GamePlaceClick checks a clicked place against intPlayerDiceRoll, writes the new location and
' square into the player's tblP row, animates the pawn through MovePawn, then shows the action
' controls and any secret-passage choice. NextTurn picks the next active player, then either
' starts a computer turn through Timer1 and intComputerMovePhase, or sets up the dice button or
' the roll/passage choice for a human. All of these rely on shared form state: intCurrentPlayer,
' blnPlayerIsMoving, strGuessLocation, strWarpTarget and the tblP, tblC and tblGuesses tables.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Handles a click on a place picture. A human click counts only while blnPlayerIsMoving is
    ''' set. When the AI calls it with blnGamePlaceClickCalledFromAI set, the distance check and the
    ''' switch to the action controls are skipped, so only the pawn moves.
    ''' </summary>
    Public Sub GamePlaceClick(ByVal sender As PictureBox, ByVal e As EventArgs)
        Dim intPlayerX, intPlayerY As Integer
        Dim intAbsoluteX, intAbsoluteY As Integer
        Dim rowTarget() As DataRow
        Dim intFreeX As Integer
        Dim intFreeY As Integer
        Dim pbMove As PictureBox
        Dim blnCanMove As Boolean
        ' When neither flag is set, the move and the commit are skipped and only the Briar Ridge
        ' check at the end runs.
        If blnPlayerIsMoving = True Or blnGamePlaceClickCalledFromAI = True Then
            rowTarget = tblP.Select("PlayerNumber = " & intCurrentPlayer)
            ' Exactly one tblP row must match the current player. If there is none or there are
            ' duplicates, no move happens.
            If rowTarget.Length = 1 Then
                intPlayerX = CInt(rowTarget(0).Item("X"))
                intPlayerY = CInt(rowTarget(0).Item("Y"))
                If blnPlayerIsMoving = True And blnGamePlaceClickCalledFromAI = False Then
                    ' A player standing on the board is checked by distance from their square. A
                    ' player inside a room is checked against the fixed room-to-room table below.
                    If rowTarget(0).Item("Location") = LOCATION_GAME_BOARD Then
                        ' Exiting here leaves blnPlayerIsMoving set, so the player can click
                        ' another place with the same roll.
                        If CanPlayerMoveToOrFromPlace(intPlayerDiceRoll, intPlayerX, intPlayerY, sender.Name) = False Then
                            Beep()
                            Exit Sub
                        End If
                    Else
                        ' Each room-to-room route appears in both directions with its minimum
                        ' roll. For example, Maggie's Diner to Lou and Peter's house needs 4 or
                        ' more, so a roll of 3 leaves blnCanMove False and beeps. Any pair not
                        ' listed is refused, including the room the player is already in.
                        blnCanMove = False
                        If rowTarget(0).Item("Location") = LOCATION_MAGGIES_DINER And sender.Name = "place_lou_peters_house" And intPlayerDiceRoll >= 4 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_LOU_AND_PETERS_HOUSE And sender.Name = "place_maggies_diner" And intPlayerDiceRoll >= 4 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_THE_LOFT And sender.Name = "place_chicken_coop" And intPlayerDiceRoll >= 4 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_THE_CHICKEN_COOP And sender.Name = "place_the_loft" And intPlayerDiceRoll >= 4 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_THE_TRAINING_PEN And sender.Name = "place_heartland_ranch_house" And intPlayerDiceRoll >= 5 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_HEARTLAND_RANCH_HOUSE And sender.Name = "place_training_pen" And intPlayerDiceRoll >= 5 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_MIDDLE_ISLAND And sender.Name = "place_maggies_diner" And intPlayerDiceRoll >= 6 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_MAGGIES_DINER And sender.Name = "place_middle" And intPlayerDiceRoll >= 6 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_MIDDLE_ISLAND And sender.Name = "place_the_vet" And intPlayerDiceRoll >= 5 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_THE_VET And sender.Name = "place_middle" And intPlayerDiceRoll >= 5 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_MIDDLE_ISLAND And sender.Name = "place_chicken_coop" And intPlayerDiceRoll >= 4 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_THE_CHICKEN_COOP And sender.Name = "place_middle" And intPlayerDiceRoll >= 4 Then
                            blnCanMove = True
                        End If
                        If rowTarget(0).Item("Location") = LOCATION_MIDDLE_ISLAND And sender.Name = "place_training_pen" And intPlayerDiceRoll >= 6 Then
                            blnCanMove = True
                        End If

                        If rowTarget(0).Item("Location") = LOCATION_THE_TRAINING_PEN And sender.Name = "place_middle" And intPlayerDiceRoll >= 6 Then
                            blnCanMove = True
                        End If
                        If blnCanMove = False Then
                            Beep()
                            Exit Sub
                        End If

                    End If
                End If

                ' Turns the control name into a location constant and shows it in CHLocationB.
                ' Only place_middle changes the action button to "Final Guess".
                Select Case sender.Name
                    Case "place_briar_ridge"
                        CHLocationB.Text = LOCATION_BRIAR_RIDGE
                        ActionGuess.Text = "Guess"
                    Case "place_chicken_coop"
                        CHLocationB.Text = LOCATION_THE_CHICKEN_COOP
                        ActionGuess.Text = "Guess"
                    Case "place_lou_peters_house"
                        CHLocationB.Text = LOCATION_LOU_AND_PETERS_HOUSE
                        ActionGuess.Text = "Guess"
                    Case "place_maggies_diner"
                        CHLocationB.Text = LOCATION_MAGGIES_DINER
                        ActionGuess.Text = "Guess"
                    Case "place_the_barn"
                        CHLocationB.Text = LOCATION_THE_BARN
                        ActionGuess.Text = "Guess"
                    Case "place_the_vet"
                        CHLocationB.Text = LOCATION_THE_VET
                        ActionGuess.Text = "Guess"
                    Case "place_training_pen"
                        CHLocationB.Text = LOCATION_THE_TRAINING_PEN
                        ActionGuess.Text = "Guess"
                    Case "place_the_loft"
                        CHLocationB.Text = LOCATION_THE_LOFT
                        ActionGuess.Text = "Guess"
                    Case "place_heartland_ranch_house"
                        CHLocationB.Text = LOCATION_HEARTLAND_RANCH_HOUSE
                        ActionGuess.Text = "Guess"
                    Case "place_middle"
                        CHLocationB.Text = LOCATION_MIDDLE_ISLAND
                        ActionGuess.Text = "Final Guess"
                End Select
                ' The row's Location is written before GetFreeSpaceAtLocation is asked for a free
                ' square there. strGuessLocation keeps the room for the guess that follows.
                rowTarget(0).Item("Location") = CHLocationB.Text
                strGuessLocation = CHLocationB.Text
                ' GetFreeSpaceAtLocation fills intFreeX and intFreeY. Those values pick the board
                ' cell control BOARD_X{x}_Y{y}, and the pawn lands 3 pixels inside that cell's
                ' top-left corner.
                GetFreeSpaceAtLocation(CStr(rowTarget(0).Item("Location")), intFreeX, intFreeY)
                rowTarget(0).Item("X") = intFreeX
                rowTarget(0).Item("Y") = intFreeY
                intAbsoluteX = Me.Controls("BOARD_X" & intFreeX & "_Y" & intFreeY).Left
                intAbsoluteY = Me.Controls("BOARD_X" & intFreeX & "_Y" & intFreeY).Top
                ' The pawn control is found by "Pawn" plus the player's CardName and moved in 30
                ' steps.
                pbMove = CType(Me.Controls("Pawn" & rowTarget(0).Item("CardName")), PictureBox)
                MovePawn(pbMove, intAbsoluteX + 3, intAbsoluteY + 3, 30)
            End If
            ' Commited to current space
            If blnPlayerIsMoving = True And blnGamePlaceClickCalledFromAI = False Then
                ' Clearing the flag ends this player's move phase, so later clicks are ignored
                ' until the next roll. The dice are hidden and the action choices are shown.
                blnPlayerIsMoving = False
                btnDiceRoll.Visible = False
                picDice.Visible = False
                Action1.Visible = True
                ActionGuess.Visible = True
                ' The Loft and the Barn are linked by a passage, and so are the Heartland Ranch
                ' House and Briar Ridge. Landing in one offers a jump to the other, and
                ' strWarpTarget records the destination.
                If sender.Name = "place_the_loft" Then
                    ActionWarp.Visible = True
                    ActionWarp.Text = "Move to the Barn"
                    strWarpTarget = LOCATION_THE_BARN
                End If
                If sender.Name = "place_the_barn" Then
                    ActionWarp.Visible = True
                    ActionWarp.Text = "Move to the Loft"
                    strWarpTarget = LOCATION_THE_LOFT
                End If
                If sender.Name = "place_heartland_ranch_house" Then
                    ActionWarp.Visible = True
                    ActionWarp.Text = "Move to Briar Ridge"
                    strWarpTarget = LOCATION_BRIAR_RIDGE
                End If
                If sender.Name = "place_briar_ridge" Then
                    ActionWarp.Visible = True
                    ActionWarp.Text = "Move to the Heartland Ranch House"
                    strWarpTarget = LOCATION_HEARTLAND_RANCH_HOUSE
                End If
            End If
        End If
        ' This runs on any Briar Ridge click, whatever the move flags. When blnFinalGuess is set,
        ' it shows the CardName of the first three tblC rows with PlayerNumber 0, one message
        ' each, so at least three such rows must exist.
        If sender.Name = "place_briar_ridge" Then
            If blnFinalGuess = True Then
                rowTarget = tblC.Select("PlayerNumber=0")
                MsgBox(rowTarget(0).Item("CardName"))
                MsgBox(rowTarget(1).Item("CardName"))
                MsgBox(rowTarget(2).Item("CardName"))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the value GetRiverData gives for this place and square is no more than the
    ''' roll. Otherwise the function keeps its default False. For example, a value of 5 with a roll
    ''' of 4 gives False.
    ''' </summary>
    Function CanPlayerMoveToOrFromPlace(ByVal Moves As Integer, ByVal PlayerX As Integer, ByVal PlayerY As Integer, ByVal LocationName As String) As Boolean
        Dim intRiverData As Integer
        intRiverData = GetRiverData(LocationName, PlayerX, PlayerY)
        If intRiverData <= Moves Then
            CanPlayerMoveToOrFromPlace = True
        End If
    End Function
    ''' <summary>
    ''' Slides the pawn toward the target in intJumps steps, calling GamePause(10) after each step.
    ''' The step size is the distance divided by the step count, so moving Left from 100 to 160 in
    ''' 30 jumps adds 2 per step.
    ''' </summary>
    Public Sub MovePawn(ByVal Pawn As PictureBox, ByVal intNewX As Integer, ByVal intNewY As Integer, ByVal intJumps As Integer)
        Dim intJumpSizeX As Decimal
        Dim intJumpSizeY As Decimal
        Dim intIteration As Integer
        ' The Decimal step is rounded each time it is added to the Integer Left or Top. Fractional
        ' steps can therefore overshoot or fall short, which the guards and the final snap handle.
        intJumpSizeX = (intNewX - Pawn.Left) / intJumps
        intJumpSizeY = (intNewY - Pawn.Top) / intJumps
        For intIteration = 1 To intJumps
            ' A step is added only while the pawn is still short of the target in that direction,
            ' so overshooting stops that axis. A zero step takes the Else branch, where the guard
            ' is false and nothing moves.
            If intJumpSizeX > 0 Then
                If Pawn.Left < intNewX Then
                    Pawn.Left += intJumpSizeX
                End If
            Else
                If Pawn.Left > intNewX Then
                    Pawn.Left += intJumpSizeX
                End If
            End If
            If intJumpSizeY > 0 Then
                If Pawn.Top < intNewY Then
                    Pawn.Top += intJumpSizeY
                End If
            Else
                If Pawn.Top > intNewY Then
                    Pawn.Top += intJumpSizeY
                End If
            End If
            GamePause(10)
        Next
        ' Snapping to the exact target makes up for rounding drift and for axes the guards stopped
        ' early.
        Pawn.Left = intNewX
        Pawn.Top = intNewY
        ' Refresh repaints the pawn at its final position.
        Pawn.Refresh()
    End Sub
    ''' <summary>
    ''' Passes the turn to the next active player and prepares either the computer's automatic turn
    ''' or the human's controls.
    ''' </summary>
    Public Sub NextTurn()
        Dim foundrow() As DataRow
        Dim intNextPlayer As Integer
        Dim blnComputerTurn As Boolean
        Dim lblDebug As Label
        Dim blnFoundWarp As Boolean
        Dim strNewLocation As String
        Dim intUnhitLocations As Integer
        Dim blnWarpTargetMet As Boolean
        Dim rowTargetC() As DataRow
        Dim intIterationA As Integer
        Dim intIterationB As Integer
        Dim intMoveX As Integer
        Dim intMoveY As Integer
        Dim pbMove As PictureBox
        blnFoundWarp = False
        strNewLocation = ""
        blnPlayerWarpGuessFlag = False
        ' Looks first for the lowest-numbered player above the current one who is playing and not
        ' out. If none is found, it wraps to the lowest such player below. For example, with
        ' players 1, 3 and 5 active and 5 current, the first query is empty and the second returns
        ' 1.
        foundrow = tblP.Select("PlayerNumber>" & intCurrentPlayer & " AND Type <> " & PLAYER_TYPE_NOT_PLAYING & " and PlayerIsOut=false", "PlayerNumber")
        If foundrow.Length > 0 Then
            intNextPlayer = CInt(foundrow(0).Item("PlayerNumber"))
        End If
        If intNextPlayer = 0 Then
            foundrow = tblP.Select("PlayerNumber<" & intCurrentPlayer & " AND Type <> " & PLAYER_TYPE_NOT_PLAYING & " and PlayerIsOut=false", "PlayerNumber")
            If foundrow.Length > 0 Then
                intNextPlayer = CInt(foundrow(0).Item("PlayerNumber"))
            End If
        End If
        ' When neither query finds anyone, intNextPlayer stays 0 and the current player keeps the
        ' turn.
        If intNextPlayer > 0 Then
            intCurrentPlayer = intNextPlayer
        Else
        End If
        foundrow = tblP.Select("PlayerNumber=" & intCurrentPlayer)
        If foundrow.Length > 0 Then
            If foundrow(0).Item("Type") = PLAYER_TYPE_COMPUTER Then
                blnComputerTurn = True
            End If
        End If
        ' Moves the current-player marker level with that player's name label. Numbers outside 1
        ' to 6 leave it where it is.
        Select Case intCurrentPlayer
            Case 1
                lblPlayerCurrent.Top = lblPlayer1.Top
            Case 2
                lblPlayerCurrent.Top = lblPlayer2.Top
            Case 3
                lblPlayerCurrent.Top = lblPlayer3.Top
            Case 4
                lblPlayerCurrent.Top = lblPlayer4.Top
            Case 5
                lblPlayerCurrent.Top = lblPlayer5.Top
            Case 6
                lblPlayerCurrent.Top = lblPlayer6.Top
        End Select
        btnDiceRoll.Visible = False
        picDice.Visible = False
        lblComputerMove.Visible = False
        ' The computer uses a passage only from a passage room, only when the destination is still
        ' one of its unhit location guesses, and only when more than one unhit location remains.
        ' For example, at the Barn with the Loft and the Vet unhit, the count is 2 and the Loft
        ' matches, so it warps. If the Loft were the only unhit location, it would roll instead.
        If blnComputerTurn = True Then
            'see if we can get a warp
            foundrow = tblP.Select("PlayerNumber=" & intCurrentPlayer)
            ' The current player's row is assumed to exist here, because foundrow(0) is read
            ' directly.
            Select Case foundrow(0).Item("Location")
                Case LOCATION_BRIAR_RIDGE
                    strNewLocation = LOCATION_HEARTLAND_RANCH_HOUSE
                Case LOCATION_HEARTLAND_RANCH_HOUSE
                    strNewLocation = LOCATION_BRIAR_RIDGE
                Case LOCATION_THE_BARN
                    strNewLocation = LOCATION_THE_LOFT
                Case LOCATION_THE_LOFT
                    strNewLocation = LOCATION_THE_BARN
            End Select
            If strNewLocation <> "" Then
                rowTargetC = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " AND Type = 'L' and Hit = 'N'")
                For intIterationA = 0 To rowTargetC.Length - 1
                    intUnhitLocations = intUnhitLocations + 1
                    If rowTargetC(intIterationA).Item("CardName") = strNewLocation And rowTargetC(intIterationA).Item("Hit") = "N" Then
                        blnWarpTargetMet = True
                    End If
                Next
                If intUnhitLocations > 1 And blnWarpTargetMet = True Then
                    blnFoundWarp = True
                End If
            End If
            ' The warp moves the pawn like a normal move but in 100 steps. It then sets
            ' intComputerMovePhase to 4 and starts Timer1 at 1000 ms.
            If blnFoundWarp = True Then
                lblComputerMove.Text = GetCurrentPlayerName() & " uses the Secret Passage to " & strNewLocation
                foundrow(0).Item("Location") = strNewLocation
                strGuessLocation = strNewLocation
                GetFreeSpaceAtLocation(strNewLocation, intMoveX, intMoveY)
                foundrow(0).Item("X") = intMoveX
                foundrow(0).Item("Y") = intMoveY
                intIterationA = CInt(Me.Controls("BOARD_X" & intMoveX & "_Y" & intMoveY).Left)
                intIterationB = CInt(Me.Controls("BOARD_X" & intMoveX & "_Y" & intMoveY).Top)
                pbMove = CType(Me.Controls("Pawn" & foundrow(0).Item("CardName")), PictureBox)
                MovePawn(pbMove, intIterationA + 3, intIterationB + 3, 100)
                intComputerMovePhase = 4
                Timer1.Interval = 1000
                Timer1.Enabled = True
                lblComputerMove.Visible = True



            Else

                ' Without a warp, the computer turn starts at phase 1 on the same timer.
                lblComputerMove.Text = GetCurrentPlayerName() & " rolls the dice..."
                intComputerMovePhase = 1
                Timer1.Interval = 1000
                Timer1.Enabled = True
                lblComputerMove.Visible = True
            End If
        Else
            ' For a human in a passage room, strWarpTarget and the ActionWarp text are set so the
            ' player can choose to roll or warp. blnPlayerWarpGuessFlag records that this choice
            ' was offered. Anywhere else, only the dice button is shown.
            Action1.Text = GetCurrentPlayerName() & ", what would you like to do?"
            foundrow = tblP.Select("PlayerNumber=" & intCurrentPlayer)
            Select Case foundrow(0).Item("Location")
                Case LOCATION_BRIAR_RIDGE
                    strNewLocation = LOCATION_HEARTLAND_RANCH_HOUSE
                    strWarpTarget = LOCATION_HEARTLAND_RANCH_HOUSE
                    ActionWarp.Text = "Move to the Heartland Ranch House"
                Case LOCATION_HEARTLAND_RANCH_HOUSE
                    strNewLocation = LOCATION_BRIAR_RIDGE
                    strWarpTarget = LOCATION_BRIAR_RIDGE
                    ActionWarp.Text = "Move to Briar Ridge"
                Case LOCATION_THE_BARN
                    strNewLocation = LOCATION_THE_LOFT
                    strWarpTarget = LOCATION_THE_LOFT
                    ActionWarp.Text = "Move to the Loft"
                Case LOCATION_THE_LOFT
                    strNewLocation = LOCATION_THE_BARN
                    strWarpTarget = LOCATION_THE_BARN
                    ActionWarp.Text = "Move to the Barn"
            End Select

            If strNewLocation = "" Then
                btnDiceRoll.Visible = True
                btnDiceRoll.Text = GetCurrentPlayerName() & ", Click Here to Roll the Dice"
            Else
                Action1.Visible = True
                ActionRoll.Visible = True
                ActionWarp.Visible = True
                blnPlayerWarpGuessFlag = True
            End If

        End If
        ' Each debug label shows how many tblGuesses rows for that player have HIT='Y'. Controls
        ' lblPlayer1Debug through lblPlayer6Debug must all exist.
        For intIterationA = 1 To 6
            lblDebug = CType(Me.Controls("lblPlayer" & intIterationA & "Debug"), Label)
            foundrow = tblGuesses.Select("PlayerNumber=" & intIterationA & " and HIT='Y'")
            lblDebug.Text = CStr(foundrow.Length)
        Next

    End Sub
    ''' <summary>
    ''' Returns the text of the current player's name label, or an empty string when
    ''' intCurrentPlayer is outside 1 to 6.
    ''' </summary>
    Function GetCurrentPlayerName() As String
        Select Case intCurrentPlayer
            Case 1
                Return lblPlayer1.Text
            Case 2
                Return lblPlayer2.Text
            Case 3
                Return lblPlayer3.Text
            Case 4
                Return lblPlayer4.Text
            Case 5
                Return lblPlayer5.Text
            Case 6
                Return lblPlayer6.Text
            Case Else
                Return ""
        End Select
    End Function

End Class
