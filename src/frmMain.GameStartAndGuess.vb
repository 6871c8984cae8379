' Lays out the playing screen once the cards are dealt and then drives the guess step of a turn.
' DoneWithCardDistributionSetupGame places each seated player's label and pawn, writes each pawn's
' starting X and Y into tblP, positions the side controls and hands control to NextTurn.
' ActionGuess_Click sets blnFinalGuess and calls Guess, which shows the person and horse pick
' lists, plus the location list for a final guess. The label click handlers store the picks in
' strGuessPerson, strGuessHorse and strGuessLocation. lblContinue_Click then reads those fields
' with tblP and tblC, either to show which opponents reveal a card or to judge a final guess
' against the tblC rows held by player number 0.
Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Builds the game screen from tblP and starts play, so it needs tblP rows that already carry
    ''' CardName and Type. Seated players come back ordered by PlayerNumber, and the n-th row goes
    ''' to the n-th player label. A row's label slot therefore depends on its sort position, not on
    ''' its PlayerNumber value.
    ''' </summary>
    Sub DoneWithCardDistributionSetupGame()
        GenBoard() 'draw game board
        Dim intCounter As Integer
        Dim curPlayer As Label
        ' Every row whose Type is not PLAYER_TYPE_NOT_PLAYING counts as seated; the second Select
        ' argument sorts those rows by PlayerNumber.
        Dim curDataRows() As DataRow = tblP.Select("Type <> " & PLAYER_TYPE_NOT_PLAYING, "PlayerNumber") 'store data row
        For intCounter = 0 To curDataRows.Length - 1
            ' Indexes 0 to 5 pick lblPlayer1 to lblPlayer6, and any later index also lands on
            ' lblPlayer6.
            Select Case intCounter
                Case 0
                    curPlayer = Me.lblPlayer1
                Case 1
                    curPlayer = Me.lblPlayer2
                Case 2
                    curPlayer = Me.lblPlayer3
                Case 3
                    curPlayer = Me.lblPlayer4
                Case 4
                    curPlayer = Me.lblPlayer5
                Case 5
                    curPlayer = Me.lblPlayer6
                Case Else
                    curPlayer = Me.lblPlayer6
            End Select
            curPlayer.Visible = True
            curPlayer.Text = curDataRows(intCounter)("CardName") 'change each player label according to name
            ' Human players get their own name after the card name, as "CardName / PlayerName";
            ' computer rows show the card name alone.
            If curDataRows(intCounter)("Type") = PLAYER_TYPE_HUMAN Then curPlayer.Text &= " / " & curDataRows(intCounter)("PlayerName")
            'place each pawn at its starting position
            Select Case curDataRows(intCounter)("CardName")
                Case "Amy"
                    curDataRows(intCounter)("X") = 17
                    curDataRows(intCounter)("Y") = 1
                    PawnAmy.Left = Me.Controls("BOARD_X17_Y1").Left + 3
                    PawnAmy.Top = Me.Controls("BOARD_X17_Y1").Top + 3
                    PawnAmy.Width = Me.Controls("BOARD_X17_Y1").Width - 6
                    PawnAmy.Height = Me.Controls("BOARD_X17_Y1").Height - 6
                    PawnAmy.Visible = True
                Case "Lou"
                    curDataRows(intCounter)("X") = 1
                    curDataRows(intCounter)("Y") = 13
                    PawnLou.Left = Me.Controls("BOARD_X1_Y13").Left + 3
                    PawnLou.Top = Me.Controls("BOARD_X1_Y13").Top + 3
                    PawnLou.Width = Me.Controls("BOARD_X1_Y13").Width - 6
                    PawnLou.Height = Me.Controls("BOARD_X1_Y13").Height - 6
                    PawnLou.Visible = True
                Case "Georgie"
                    curDataRows(intCounter)("X") = 25
                    curDataRows(intCounter)("Y") = 7
                    PawnGeorgie.Left = Me.Controls("BOARD_X25_Y7").Left + 3
                    PawnGeorgie.Top = Me.Controls("BOARD_X25_Y7").Top + 3
                    PawnGeorgie.Width = Me.Controls("BOARD_X25_Y7").Width - 6
                    PawnGeorgie.Height = Me.Controls("BOARD_X25_Y7").Height - 6
                    PawnGeorgie.Visible = True
                Case "Ty"
                    curDataRows(intCounter)("X") = 18
                    curDataRows(intCounter)("Y") = 25
                    PawnTy.Left = Me.Controls("BOARD_X18_Y25").Left + 3
                    PawnTy.Top = Me.Controls("BOARD_X18_Y25").Top + 3
                    PawnTy.Width = Me.Controls("BOARD_X18_Y25").Width - 6
                    PawnTy.Height = Me.Controls("BOARD_X18_Y25").Height - 6
                    PawnTy.Visible = True
                Case "Jack"
                    curDataRows(intCounter)("X") = 25
                    curDataRows(intCounter)("Y") = 17
                    PawnJack.Left = Me.Controls("BOARD_X25_Y17").Left + 3
                    PawnJack.Top = Me.Controls("BOARD_X25_Y17").Top + 3
                    PawnJack.Width = Me.Controls("BOARD_X25_Y17").Width - 6
                    PawnJack.Height = Me.Controls("BOARD_X25_Y17").Height - 6
                    PawnJack.Visible = True
                Case "Tim"
                    curDataRows(intCounter)("X") = 1
                    curDataRows(intCounter)("Y") = 6
                    PawnTim.Left = Me.Controls("BOARD_X1_Y6").Left + 3
                    PawnTim.Top = Me.Controls("BOARD_X1_Y6").Top + 3
                    PawnTim.Width = Me.Controls("BOARD_X1_Y6").Width - 6
                    PawnTim.Height = Me.Controls("BOARD_X1_Y6").Height - 6
                    PawnTim.Visible = True
            End Select
        Next intCounter
        ' Marks the first player's row with lblPlayerCurrent, 30 pixels left of lblPlayer1, before
        ' NextTurn takes over.
        lblPlayerCurrent.Visible = True
        lblPlayerCurrent.Top = lblPlayer1.Top
        lblPlayerCurrent.Left = lblPlayer1.Left - 30
        ' The side controls stack in one column anchored under lblPlayer6. Their widths come from
        ' the form so that a 45 pixel right margin remains; a form 1200 wide with the button at
        ' Left 900 gives a width of 255.
        btnDiceRoll.Left = lblPlayer6.Left
        btnDiceRoll.Top = lblPlayer6.Top + 30
        btnDiceRoll.Visible = True
        btnDiceRoll.Width = (Me.Width - btnDiceRoll.Left - 45)
        ' Action1 shares the dice button's spot. The three action buttons below it are indented 20
        ' pixels and spaced 30 pixels apart.
        Action1.Left = btnDiceRoll.Left
        Action1.Top = btnDiceRoll.Top
        'Later I realized that I really should have put the buttons on
        'their own panel.
        ActionGuess.Left = Action1.Left + 20
        ActionGuess.Top = Action1.Top + 30
        ActionWarp.Left = ActionGuess.Left
        ActionWarp.Top = ActionGuess.Top + 30
        ActionRoll.Left = Action1.Left + 20
        ActionRoll.Top = ActionWarp.Top + 30
        lblComputerMove.Left = btnDiceRoll.Left
        lblComputerMove.Top = btnDiceRoll.Top
        ' Smaller screens get a shorter lblComputerMove, which moves lblPersonShowCard and the CG
        ' labels below it up by 65 pixels (175 minus 110).
        If blnSmallerScreen Then
            lblComputerMove.Height = 110
        Else
            lblComputerMove.Height = 175
        End If
        lblComputerMove.Width = Me.Width - lblComputerMove.Left - 45
        lblPersonShowCard.Left = btnDiceRoll.Left
        lblPersonShowCard.Top = (lblComputerMove.Top + lblComputerMove.Height + 30)
        lblPersonShowCard.Height = 110
        lblPersonShowCard.Width = lblComputerMove.Width
        ShowCard1.Left = lblPersonShowCard.Left + 20
        ShowCard2.Left = lblPersonShowCard.Left + 20
        ShowCard3.Left = lblPersonShowCard.Left + 20
        ShowCard1.Top = lblPersonShowCard.Top + 30
        ShowCard2.Top = lblPersonShowCard.Top + 55
        ShowCard3.Top = lblPersonShowCard.Top + 80
        ' When the panel is under 280 pixels wide, the three ShowCard labels drop 10 pixels lower
        ' inside it.
        If lblPersonShowCard.Width < 280 Then
            ShowCard1.Top += 10
            ShowCard2.Top += 10
            ShowCard3.Top += 10
        End If
        ' CG1 to CG5 hold one line per opponent, 25 pixels apart, starting 75 pixels below the
        ' show-card panel. CGC starts one slot past CG5, and SetCGCTop later moves it up to the
        ' first hidden slot.
        CG1.Left = btnDiceRoll.Left
        CG2.Left = btnDiceRoll.Left
        CG3.Left = btnDiceRoll.Left
        CG4.Left = btnDiceRoll.Left
        CG5.Left = btnDiceRoll.Left
        CGC.Left = btnDiceRoll.Left
        CG1.Top = lblPersonShowCard.Top + lblPersonShowCard.Height + 75
        CG2.Top = lblPersonShowCard.Top + lblPersonShowCard.Height + 100
        CG3.Top = lblPersonShowCard.Top + lblPersonShowCard.Height + 125
        CG4.Top = lblPersonShowCard.Top + lblPersonShowCard.Height + 150
        CG5.Top = lblPersonShowCard.Top + lblPersonShowCard.Height + 175
        CGC.Top = lblPersonShowCard.Top + lblPersonShowCard.Height + 200
        ' intCurrentPlayer is reset to 0 just before NextTurn starts the first turn.
        intCurrentPlayer = 0
        NextTurn() 'start game
    End Sub
    ''' <summary>
    ''' The button's caption picks the mode: exactly "Guess" means an ordinary guess, and any other
    ''' caption means a final one.
    ''' </summary>
    Private Sub ActionGuess_Click(sender As Object, e As EventArgs) Handles ActionGuess.Click
        If ActionGuess.Text = "Guess" Then
            blnFinalGuess = False
        Else
            blnFinalGuess = True
        End If
        Guess()
    End Sub
    ''' <summary>
    ''' Replaces the action buttons with the pick lists at the same spot. Persons go at Left+20 and
    ''' horses at Left+150, with each row 30 pixels below the last. The X marker labels start hidden
    ''' and are lined up 20 pixels left of their columns, so a later click only has to set Top.
    ''' </summary>
    Sub Guess()
        Action1.Visible = False
        ActionGuess.Visible = False
        ActionWarp.Visible = False
        ActionRoll.Visible = False
        CHSelectYourOptions.Left = Action1.Left
        CHSelectYourOptions.Top = Action1.Top
        CHSelectYourOptions.Visible = True
        CHPerson.Visible = True
        CHPerson.Left = CHSelectYourOptions.Left
        CHPerson.Top = CHSelectYourOptions.Top + 45
        CHHorse.Visible = True
        CHHorse.Left = CHSelectYourOptions.Left + 130
        CHHorse.Top = CHSelectYourOptions.Top + 45

        CHAmy.Left = CHSelectYourOptions.Left + 20
        CHGeorgie.Left = CHAmy.Left
        CHJack.Left = CHAmy.Left
        CHLou.Left = CHAmy.Left
        CHTim.Left = CHAmy.Left
        CHTy.Left = CHAmy.Left
        CHAmy.Top = CHPerson.Top + 30
        CHGeorgie.Top = CHPerson.Top + 60
        CHJack.Top = CHPerson.Top + 90
        CHLou.Top = CHPerson.Top + 120
        CHTim.Top = CHPerson.Top + 150
        CHTy.Top = CHPerson.Top + 180
        CHAmy.Visible = True
        CHGeorgie.Visible = True
        CHJack.Visible = True
        CHLou.Visible = True
        CHTim.Visible = True
        CHTy.Visible = True

        CHHarley.Left = CHSelectYourOptions.Left + 150
        CHPaint.Left = CHHarley.Left
        CHPegasus.Left = CHHarley.Left
        CHPhoenix.Left = CHHarley.Left
        CHSpartan.Left = CHHarley.Left
        CHSugarfoot.Left = CHHarley.Left
        CHHarley.Top = CHHorse.Top + 30
        CHPaint.Top = CHHorse.Top + 60
        CHPegasus.Top = CHHorse.Top + 90
        CHPhoenix.Top = CHHorse.Top + 120
        CHSpartan.Top = CHHorse.Top + 150
        CHSugarfoot.Top = CHHorse.Top + 180
        CHHarley.Visible = True
        CHPaint.Visible = True
        CHPegasus.Visible = True
        CHPhoenix.Visible = True
        CHSpartan.Visible = True
        CHSugarfoot.Visible = True
        CHPersonX.Visible = False
        CHPersonX.Left = CHAmy.Left - 20
        CHHorseX.Visible = False
        CHHorseX.Left = CHPaint.Left - 20
        CHLocationA.Visible = True
        CHLocationA.Left = CHSelectYourOptions.Left
        CHLocationA.Top = CHPerson.Top + 230
        CHLocationB.Visible = True
        CHLocationB.Left = CHLocationA.Left + CHLocationA.Width + 10
        CHLocationB.Top = CHLocationA.Top
        lblContinue.Left = Action1.Left
        lblContinue.Top = CHLocationA.Top + 50
        lblContinue.Visible = True

        ' Only a final guess lets the player choose a location here. The nine location labels form
        ' two columns under CHLocationA, five on the left and four on the right, each 30 pixels
        ' apart.
        If blnFinalGuess Then
            CHLocationB.Visible = False
            CHBarn.Top = CHLocationA.Top + 30
            CHBriarRidge.Top = CHLocationA.Top + 60
            CHChickenCoop.Top = CHLocationA.Top + 90
            CHLoft.Top = CHLocationA.Top + 120
            CHLouPeters.Top = CHLocationA.Top + 150
            CHMaggiesDiner.Top = CHLocationA.Top + 30
            CHRanchHouse.Top = CHLocationA.Top + 60
            CHTrainingPen.Top = CHLocationA.Top + 90
            CHVet.Top = CHLocationA.Top + 120

            CHBarn.Left = CHSelectYourOptions.Left + 20
            CHBriarRidge.Left = CHBarn.Left
            CHChickenCoop.Left = CHBarn.Left
            CHLoft.Left = CHBarn.Left
            CHLouPeters.Left = CHBarn.Left

            CHMaggiesDiner.Left = CHSelectYourOptions.Left + 150
            CHRanchHouse.Left = CHMaggiesDiner.Left
            CHTrainingPen.Left = CHMaggiesDiner.Left
            CHVet.Left = CHMaggiesDiner.Left

            CHBarn.Visible = True
            CHBriarRidge.Visible = True
            CHChickenCoop.Visible = True
            CHLoft.Visible = True
            CHLouPeters.Visible = True
            CHMaggiesDiner.Visible = True
            CHRanchHouse.Visible = True
            CHTrainingPen.Visible = True
            CHVet.Visible = True

            ' Continue goes 40 pixels under the last left-hand location. If that comes within 20
            ' pixels of the form's bottom edge, it moves instead into the free fifth row of the
            ' right column.
            lblContinue.Top = CHLouPeters.Top + 40
            If lblContinue.Top >= Me.Height - 20 Then
                lblContinue.Top = CHLouPeters.Top
                lblContinue.Left = CHMaggiesDiner.Left
            End If

        Else
            CHBarn.Visible = False
            CHBriarRidge.Visible = False
            CHChickenCoop.Visible = False
            CHLoft.Visible = False
            CHLouPeters.Visible = False
            CHMaggiesDiner.Visible = False
            CHRanchHouse.Visible = False
            CHTrainingPen.Visible = False
            CHVet.Visible = False
        End If
        ' Person and horse picks are emptied on each call, and lblContinue_Click treats an empty
        ' value as not yet chosen; strGuessLocation is not cleared here.
        strGuessHorse = ""
        strGuessPerson = ""
    End Sub
    ''' <summary>
    ''' Each person label moves the shared CHPersonX marker to its own row and overwrites
    ''' strGuessPerson, so only the last click counts.
    ''' </summary>
    Private Sub CHAmy_Click(sender As Object, e As EventArgs) Handles CHAmy.Click
        CHPersonX.Visible = True
        CHPersonX.Top = CHAmy.Top
        strGuessPerson = "Amy"
    End Sub
    Private Sub CHGeorgie_Click(sender As Object, e As EventArgs) Handles CHGeorgie.Click
        CHPersonX.Visible = True
        CHPersonX.Top = CHGeorgie.Top
        strGuessPerson = "Georgie"
    End Sub
    Private Sub CHJack_Click(sender As Object, e As EventArgs) Handles CHJack.Click
        CHPersonX.Visible = True
        CHPersonX.Top = CHJack.Top
        strGuessPerson = "Jack"
    End Sub
    Private Sub CHLou_Click(sender As Object, e As EventArgs) Handles CHLou.Click
        CHPersonX.Visible = True
        CHPersonX.Top = CHLou.Top
        strGuessPerson = "Lou"
    End Sub
    Private Sub CHTim_Click(sender As Object, e As EventArgs) Handles CHTim.Click
        CHPersonX.Visible = True
        CHPersonX.Top = CHTim.Top
        strGuessPerson = "Tim"
    End Sub
    Private Sub CHTy_Click(sender As Object, e As EventArgs) Handles CHTy.Click
        CHPersonX.Visible = True
        CHPersonX.Top = CHTy.Top
        strGuessPerson = "Ty"
    End Sub
    ''' <summary>
    ''' Horse labels work the same way, using CHHorseX and strGuessHorse.
    ''' </summary>
    Private Sub CHHarley_Click(sender As Object, e As EventArgs) Handles CHHarley.Click
        CHHorseX.Visible = True
        CHHorseX.Top = CHHarley.Top
        strGuessHorse = "Harley"
    End Sub
    Private Sub CHPegasus_Click(sender As Object, e As EventArgs) Handles CHPegasus.Click
        CHHorseX.Visible = True
        CHHorseX.Top = CHPegasus.Top
        strGuessHorse = "Pegasus"
    End Sub
    Private Sub CHPhoenix_Click(sender As Object, e As EventArgs) Handles CHPhoenix.Click
        CHHorseX.Visible = True
        CHHorseX.Top = CHPhoenix.Top
        strGuessHorse = "Phoenix"
    End Sub
    Private Sub CHSpartan_Click(sender As Object, e As EventArgs) Handles CHSpartan.Click
        CHHorseX.Visible = True
        CHHorseX.Top = CHSpartan.Top
        strGuessHorse = "Spartan"
    End Sub
    Private Sub CHPaint_Click(sender As Object, e As EventArgs) Handles CHPaint.Click
        CHHorseX.Visible = True
        CHHorseX.Top = CHPaint.Top
        strGuessHorse = "Paint"
    End Sub
    Private Sub CHSugarfoot_Click(sender As Object, e As EventArgs) Handles CHSugarfoot.Click
        CHHorseX.Visible = True
        CHHorseX.Top = CHSugarfoot.Top
        strGuessHorse = "Sugarfoot"
    End Sub
    Private Sub lblContinue_Click(sender As Object, e As EventArgs) Handles lblContinue.Click
        ' Beeps and does nothing until both a person and a horse are picked. A final guess is also
        ' refused while strGuessLocation equals LOCATION_MIDDLE_ISLAND.
        If strGuessPerson = "" Or strGuessHorse = "" Or (blnFinalGuess And strGuessLocation = LOCATION_MIDDLE_ISLAND) Then
            Beep()
            Exit Sub
        End If
        lblContinue.Visible = False
        ' The count of human players decides below whether a computer's shown card appears by
        ' CardName or by CardID.
        Dim intHumanPlayers As Integer = tblP.Select("Type=" & PLAYER_TYPE_HUMAN).Length
        Dim curDataRows() As DataRow
        Dim curDataRow As DataRow
        Dim lblDisplay As Label
        If Not (blnFinalGuess) Then
            ' Opponents are the seated players other than intCurrentPlayer, in PlayerNumber order,
            ' and each one takes the next CG label; a sixth or later opponent reuses CG5.
            curDataRows = tblP.Select("Type<>" & PLAYER_TYPE_NOT_PLAYING & " AND PlayerNumber <> " & intCurrentPlayer, "PlayerNumber")
            For intRowCounter As Integer = 0 To curDataRows.Length - 1
                Select Case intRowCounter
                    Case 0
                        lblDisplay = CG1
                    Case 1
                        lblDisplay = CG2
                    Case 2
                        lblDisplay = CG3
                    Case 3
                        lblDisplay = CG4
                    Case 4
                        lblDisplay = CG5
                    Case Else
                        lblDisplay = CG5
                End Select
                ' Human opponents get only a prompt naming both player numbers, and no card is
                ' looked up for them.
                If curDataRows(intRowCounter)("Type") = PLAYER_TYPE_HUMAN Then
                    lblDisplay.Text = "Player " & curDataRows(intRowCounter)("PlayerNumber") & ", show Player " & intCurrentPlayer & " a card if you have one."
                End If
                ' Computer opponents scan tblC for their own cards that match any of the three
                ' picks. The text starts as "did not show a card" and is replaced only on the
                ' first match; later matches raise intCardsShown but change nothing. If a computer
                ' holds both the guessed horse and the guessed location, the one met first in
                ' tblC's row order is shown.
                If curDataRows(intRowCounter)("Type") = PLAYER_TYPE_COMPUTER Then
                    Dim intCardsShown As Integer = 0
                    lblDisplay.Text = "Player " & curDataRows(intRowCounter)("PlayerNumber") & " did not show a card."
                    For Each curDataRow In tblC.Rows
                        If curDataRow("PlayerNumber") = curDataRows(intRowCounter)("PlayerNumber") Then
                            If curDataRow("CardName") = strGuessHorse Or curDataRow("CardName") = strGuessPerson Or curDataRow("CardName") = strGuessLocation Then
                                intCardsShown += 1
                                If intCardsShown = 1 Then
                                    ' With exactly one human the card's name is printed, and with
                                    ' any other count only its CardID is.
                                    If intHumanPlayers = 1 Then
                                        lblDisplay.Text = "Player " & curDataRows(intRowCounter)("PlayerNumber") & " shows card " & curDataRow("CardName")
                                    Else
                                        lblDisplay.Text = "Player " & curDataRows(intRowCounter)("PlayerNumber") & " shows card " & curDataRow("CardID")
                                    End If
                                End If
                            End If
                        End If
                    Next curDataRow
                End If
                ' GamePause(1000) follows each opponent's line, so the lines appear one after
                ' another.
                lblDisplay.Visible = True
                GamePause(1000)
            Next intRowCounter
            ' CGC is placed at the first hidden CG slot and offers the click that carries play on.
            SetCGCTop()
            CGC.Text = "Click here to Continue..."
            CGC.Visible = True
        Else 'it is a final guess
            ' A final guess is checked against the tblC rows with PlayerNumber 0. Each row of type
            ' H, L or P adds one when its CardName equals the horse, location or person pick. Only
            ' a count of 3 wins; a right horse and person with a wrong location gives 2 and sends
            ' the player out.
            Dim intMystery As Integer = 0
            For Each curDataRow In tblC.Rows
                If curDataRow("PlayerNumber") = 0 Then
                    If curDataRow("Type") = "H" Then
                        If strGuessHorse = curDataRow("CardName") Then
                            intMystery = intMystery + 1
                        End If
                    End If
                    If curDataRow("Type") = "L" Then
                        If strGuessLocation = curDataRow("CardName") Then
                            intMystery = intMystery + 1
                        End If
                    End If
                    If curDataRow("Type") = "P" Then
                        If strGuessPerson = curDataRow("CardName") Then
                            intMystery = intMystery + 1
                        End If
                    End If
                End If
            Next curDataRow
            ' On a win, ShowFinalScreen(2) runs and End then stops the whole application, so
            ' nothing after it executes.
            If intMystery = 3 Then
                ShowFinalScreen(2)
                End
            Else
                ' A wrong final guess marks the player's tblP row PlayerIsOut and grays the label
                ' whose number equals intCurrentPlayer.
                ShowFinalScreen(1)
                ' blnFinalGuess is cleared so the next Continue is handled as an ordinary guess.
                blnFinalGuess = False
                curDataRows = tblP.Select("PlayerNumber=" & intCurrentPlayer)
                ' Needs a tblP row for intCurrentPlayer, because an empty result makes
                ' curDataRows(0) throw.
                curDataRows(0)("PlayerIsOut") = True
                Select Case intCurrentPlayer
                    Case 1
                        lblPlayer1.ForeColor = Color.Gray
                    Case 2
                        lblPlayer2.ForeColor = Color.Gray
                    Case 3
                        lblPlayer3.ForeColor = Color.Gray
                    Case 4
                        lblPlayer4.ForeColor = Color.Gray
                    Case 5
                        lblPlayer5.ForeColor = Color.Gray
                    Case 6
                        lblPlayer6.ForeColor = Color.Gray
                End Select
                ' When no seated player is left in the game, ShowFinalScreen(3) runs and End stops
                ' the application.
                curDataRows = tblP.Select("Type<>" & PLAYER_TYPE_NOT_PLAYING & " and PlayerIsOut=false")
                If curDataRows.Length = 0 Then
                    ShowFinalScreen(3)
                    End
                End If
                ' Otherwise the pick lists are hidden and play passes on through NextTurn.
                HideGuessLabels()
                NextTurn()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks from CG5 down to CG1 and keeps the last hit, so CGC lands on the lowest-numbered
    ''' hidden label. If only CG1 to CG3 are visible, CG5 sets Top first, CG4 then overrides it, and
    ''' CGC sits where CG4 would be. With every CG label visible, CGC keeps its Top from setup.
    ''' </summary>
    Sub SetCGCTop()
        If CG5.Visible = False Then CGC.Top = CG5.Top
        If CG4.Visible = False Then CGC.Top = CG4.Top
        If CG3.Visible = False Then CGC.Top = CG3.Top
        If CG2.Visible = False Then CGC.Top = CG2.Top
        If CG1.Visible = False Then CGC.Top = CG1.Top
    End Sub
    ''' <summary>
    ''' Hides every pick-list label, marker and Continue, including CHLocationX, which Guess itself
    ''' never hides.
    ''' </summary>
    Sub HideGuessLabels()
        CHSelectYourOptions.Visible = False
        CHLocationA.Visible = False
        CHLocationB.Visible = False
        CHPerson.Visible = False
        CHHorse.Visible = False
        CHAmy.Visible = False
        CHGeorgie.Visible = False
        CHJack.Visible = False
        CHLou.Visible = False
        CHTim.Visible = False
        CHTy.Visible = False
        CHPaint.Visible = False
        CHHarley.Visible = False
        CHPegasus.Visible = False
        CHPhoenix.Visible = False
        CHSpartan.Visible = False
        CHSugarfoot.Visible = False
        CHBarn.Visible = False
        CHBriarRidge.Visible = False
        CHChickenCoop.Visible = False
        CHLoft.Visible = False
        CHLouPeters.Visible = False
        CHMaggiesDiner.Visible = False
        CHRanchHouse.Visible = False
        CHTrainingPen.Visible = False
        CHVet.Visible = False
        CHPersonX.Visible = False
        CHHorseX.Visible = False
        CHLocationX.Visible = False
        lblContinue.Visible = False
    End Sub
    ''' <summary>
    ''' Location labels set strGuessLocation to their constant and move CHLocationX next to
    ''' themselves. Unlike the person and horse markers, this marker's Left is set on each click,
    ''' because the locations sit in two columns.
    ''' </summary>
    Private Sub CHBarn_Click(sender As Object, e As EventArgs) Handles CHBarn.Click
        strGuessLocation = LOCATION_THE_BARN
        CHLocationX.Visible = True
        CHLocationX.Top = CHBarn.Top
        CHLocationX.Left = CHBarn.Left - 20
    End Sub
    Private Sub CHVet_Click(sender As Object, e As EventArgs) Handles CHVet.Click
        strGuessLocation = LOCATION_THE_VET
        CHLocationX.Visible = True
        CHLocationX.Top = CHVet.Top
        CHLocationX.Left = CHVet.Left - 20
    End Sub
    Private Sub CHMaggiesDiner_Click(sender As Object, e As EventArgs) Handles CHMaggiesDiner.Click
        strGuessLocation = LOCATION_MAGGIES_DINER
        CHLocationX.Visible = True
        CHLocationX.Top = CHMaggiesDiner.Top
        CHLocationX.Left = CHMaggiesDiner.Left - 20
    End Sub
    Private Sub CHBriarRidge_Click(sender As Object, e As EventArgs) Handles CHBriarRidge.Click
        strGuessLocation = LOCATION_BRIAR_RIDGE
        CHLocationX.Visible = True
        CHLocationX.Top = CHBriarRidge.Top
        CHLocationX.Left = CHBriarRidge.Left - 20
    End Sub
    Private Sub CHLoft_Click(sender As Object, e As EventArgs) Handles CHLoft.Click
        strGuessLocation = LOCATION_THE_LOFT
        CHLocationX.Visible = True
        CHLocationX.Top = CHLoft.Top
        CHLocationX.Left = CHLoft.Left - 20
    End Sub
    Private Sub CHLouPeters_Click(sender As Object, e As EventArgs) Handles CHLouPeters.Click
        strGuessLocation = LOCATION_LOU_AND_PETERS_HOUSE
        CHLocationX.Visible = True
        CHLocationX.Top = CHLouPeters.Top
        CHLocationX.Left = CHLouPeters.Left - 20
    End Sub
    Private Sub CHRanchHouse_Click(sender As Object, e As EventArgs) Handles CHRanchHouse.Click
        strGuessLocation = LOCATION_HEARTLAND_RANCH_HOUSE
        CHLocationX.Visible = True
        CHLocationX.Top = CHRanchHouse.Top
        CHLocationX.Left = CHRanchHouse.Left - 20
    End Sub
    Private Sub CHTrainingPen_Click(sender As Object, e As EventArgs) Handles CHTrainingPen.Click
        strGuessLocation = LOCATION_THE_TRAINING_PEN
        CHLocationX.Visible = True
        CHLocationX.Top = CHTrainingPen.Top
        CHLocationX.Left = CHTrainingPen.Left - 20
    End Sub
    Private Sub CHChickenCoop_Click(sender As Object, e As EventArgs) Handles CHChickenCoop.Click
        strGuessLocation = LOCATION_THE_CHICKEN_COOP
        CHLocationX.Visible = True
        CHLocationX.Top = CHChickenCoop.Top
        CHLocationX.Left = CHChickenCoop.Left - 20
    End Sub
End Class
