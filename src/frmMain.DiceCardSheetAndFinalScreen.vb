' Handles the dice roll animation, the debug pop-ups of each player's cards and guess sheet, the
' one-player card sheet panel with its starred answers, and the end-of-game result screen.
' ROLL_DICE turns the clock's current second into a value from 1 to 6, slides picDice in from past
' the right edge toward btnDiceRoll while cycling frames from GetDiceImage, then sets
' blnPlayerIsMoving. ShowFinalScreen closes the card sheet through HideCardSheetIfItIsVisible,
' fills the guess strings from tblC in mode 3, then holds the screen for a fixed number of
' seconds. GamePause and the final-screen wait both spin on Application.DoEvents, so other event
' handlers can run while they wait. Whether the card sheet can be closed depends on
' lblOnePlayerGameStart, which CloseCardSheet checks before hiding pnlCardSheet and showing
' lblViewCardSheet.
Imports System.Media 'Sound

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the player's tblGuesses rows sorted by Type and then CardName, one "CardName Hit" line
    ''' each. Blank lines go after the 6th and 15th rows (indexes 5 and 14), which split the groups
    ''' only when the first type has 6 rows and the second has 9.
    ''' </summary>
    Public Sub DebugShowCardSheet(strPlayerName As String, intPlayerNumber As Integer)

        Dim strCardSheet As String = ""
        Dim intCounter As Integer
        Dim drwGuess() As DataRow

        drwGuess = tblGuesses.Select("PlayerNumber=" & intPlayerNumber, "Type, CardName")

        For intCounter = 0 To drwGuess.Length - 1
            strCardSheet = strCardSheet & drwGuess(intCounter).Item("CardName") & " " & drwGuess(intCounter).Item("Hit") & vbNewLine
            If intCounter = 5 Then strCardSheet = strCardSheet & vbNewLine
            If intCounter = 14 Then strCardSheet = strCardSheet & vbNewLine
        Next

        MsgBox(strCardSheet, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, strPlayerName & " Guesses")

    End Sub

    ''' <summary>
    ''' Lists the names of the tblC cards held by this player, one per line. The check before each
    ''' append stops a newline from leading the text. A player with no cards gets an empty message
    ''' box.
    ''' </summary>
    Public Sub DebugShowCards(strPlayerName As String, intPlayerNumber As Integer)

        Dim strCardString As String = ""
        Dim intCounter As Integer
        Dim drwCards() As DataRow

        drwCards = tblC.Select("PlayerNumber=" & intPlayerNumber)

        For intCounter = 0 To drwCards.Length - 1
            If strCardString <> "" Then strCardString = strCardString & vbNewLine
            strCardString = strCardString & drwCards(intCounter).Item("CardName")
        Next

        MsgBox(strCardString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, strPlayerName & " Cards")

    End Sub

    ''' <summary>
    ''' Works only while the matching debug label is visible. Because MsgBox is modal, the cards box
    ''' must be closed before the guess sheet box appears. The other five player labels follow the
    ''' same pattern with their own numbers.
    ''' </summary>
    Private Sub lblPlayer1_Click(sender As System.Object, e As System.EventArgs) Handles lblPlayer1.Click

        If lblPlayer1Debug.Visible Then 'Debug Mode
            DebugShowCards(lblPlayer1.Text, 1)
            DebugShowCardSheet(lblPlayer1.Text, 1)
        End If

    End Sub

    Private Sub lblPlayer2_Click(sender As System.Object, e As System.EventArgs) Handles lblPlayer2.Click

        If lblPlayer2Debug.Visible Then 'Debug Mode
            DebugShowCards(lblPlayer2.Text, 2)
            DebugShowCardSheet(lblPlayer2.Text, 2)
        End If

    End Sub

    Private Sub lblPlayer3_Click(sender As System.Object, e As System.EventArgs) Handles lblPlayer3.Click

        If lblPlayer3Debug.Visible Then 'Debug Mode
            DebugShowCards(lblPlayer3.Text, 3)
            DebugShowCardSheet(lblPlayer3.Text, 3)
        End If

    End Sub

    Private Sub lblPlayer4_Click(sender As System.Object, e As System.EventArgs) Handles lblPlayer4.Click

        If lblPlayer4Debug.Visible Then 'Debug Mode
            DebugShowCards(lblPlayer4.Text, 4)
            DebugShowCardSheet(lblPlayer4.Text, 4)
        End If

    End Sub

    Private Sub lblPlayer5_Click(sender As System.Object, e As System.EventArgs) Handles lblPlayer5.Click

        If lblPlayer5Debug.Visible Then 'Debug Mode
            DebugShowCards(lblPlayer5.Text, 5)
            DebugShowCardSheet(lblPlayer5.Text, 5)
        End If

    End Sub

    Private Sub lblPlayer6_Click(sender As System.Object, e As System.EventArgs) Handles lblPlayer6.Click

        If lblPlayer6Debug.Visible Then 'Debug Mode
            DebugShowCards(lblPlayer6.Text, 6)
            DebugShowCardSheet(lblPlayer6.Text, 6)
        End If

    End Sub

    Private Sub ShowCard1_Click(sender As System.Object, e As System.EventArgs) Handles ShowCard1.Click
        ' Each ShowCard click overwrites strShowCardName, so the card clicked last is the one
        ' used.
        strShowCardName = ShowCard1.Text 'Card to use for Greta's clue
    End Sub

    Private Sub ShowCard2_Click(sender As System.Object, e As System.EventArgs) Handles ShowCard2.Click
        strShowCardName = ShowCard2.Text 'Card to use for Greta's clue
    End Sub

    Private Sub ShowCard3_Click(sender As System.Object, e As System.EventArgs) Handles ShowCard3.Click
        strShowCardName = ShowCard3.Text 'Card to use for Greta's clue
    End Sub

    ''' <summary>
    ''' Runs only while picDice is hidden, so clicks during or after a roll do nothing. Nothing here
    ''' hides picDice again, so it has to be hidden before the next roll can start.
    ''' </summary>
    Public Sub ROLL_DICE()

        Dim intDiceFrame As Integer

        If picDice.Visible = False Then

            ' Second is 0 to 59, so the start value is 1 to 60, and repeatedly taking away 6
            ' leaves (second mod 6) + 1. For example, second 13 gives 14, then 8, then 2, and
            ' second 47 gives 48, which comes down to 6.
            intPlayerDiceRoll = Date.Now.Second + 1

            Do While intPlayerDiceRoll > 6
                intPlayerDiceRoll = intPlayerDiceRoll - 6
            Loop

            'Start at far left and work to far right
            picDice.Top = btnDiceRoll.Top + 110
            ' The die starts just past the form's right edge, so it slides into view.
            picDice.Left = Me.Width + 3
            picDice.Visible = True
            btnDiceRoll.Text = "Rolling the Dice..."

            'Roll the dice
            If intPlayerDiceRoll = 6 Then intDiceFrame = 1
            ' Each start frame sits in one of two 8-frame cycles (1 to 8 and 21 to 28). The loop
            ' below advances 24 times, which is three full cycles, so it stops on the same frame
            ' it started from. Each start frame's image therefore shows the rolled face: roll 6
            ' starts at 1 (dice6), 1 at 5, 5 at 7, 2 at 21, 4 at 23 and 3 at 27.
            If intPlayerDiceRoll = 5 Then intDiceFrame = 7
            If intPlayerDiceRoll = 1 Then intDiceFrame = 5
            If intPlayerDiceRoll = 2 Then intDiceFrame = 21
            If intPlayerDiceRoll = 3 Then intDiceFrame = 27
            If intPlayerDiceRoll = 4 Then intDiceFrame = 23

            Dim decCurrentPosition As Decimal = picDice.Left
            ' The horizontal distance is split into 24 equal steps, so after the last step the
            ' die's left edge lines up with btnDiceRoll's. The position is kept as a Decimal so
            ' fractions add up across steps instead of being lost to rounding on each one.
            Dim decMovement As Decimal = picDice.Left - btnDiceRoll.Left
            decMovement = decMovement / 24
            Dim intStep As Integer

            For intStep = 1 To 24
                intDiceFrame = intDiceFrame + 1
                ' The checks make the two frame ranges wrap, so 9 goes back to 1 and 29 goes back
                ' to 21.
                If intDiceFrame = 9 Then intDiceFrame = 1 'wrap if necessary
                If intDiceFrame = 29 Then intDiceFrame = 21 'wrap if necessary
                picDice.Image = GetDiceImage(intDiceFrame) 'update the picture 
                decCurrentPosition = decCurrentPosition - decMovement 'shift left
                picDice.Left = decCurrentPosition
                ' The delays grow as 7, 14, up to 168 ms, which adds up to 300 × 7 = 2100 ms. This
                ' makes the die slow down as it comes to rest.
                GamePause(intStep * 7)
            Next

            If intPlayerDiceRoll = 1 Then
                ' Uses "place" for a roll of 1 and "places" for every other roll.
                btnDiceRoll.Text = GetCurrentPlayerName() & ", move your player " & intPlayerDiceRoll & " place."
            Else
                btnDiceRoll.Text = GetCurrentPlayerName() & ", move your player " & intPlayerDiceRoll & " places."
            End If

            ' Set only after the animation and the button text are done.
            blnPlayerIsMoving = True

        End If

    End Sub

    Private Sub btnDiceRoll_Click(sender As System.Object, e As System.EventArgs) Handles btnDiceRoll.Click
        ROLL_DICE()
    End Sub

    ''' <summary>
    ''' Maps an animation frame number to its image. Frames 1 to 8 and 21 to 28 are the two cycles
    ''' used by ROLL_DICE, and any other value, including 0, falls to the last frame of the second
    ''' cycle. Frames 3 and 21 share an image, as do 7 and 25.
    ''' </summary>
    Public Function GetDiceImage(intStep As Integer) As Image

        Select Case intStep
            Case 1
                Return My.Resources.dice6
            Case 2
                Return My.Resources.dice62
            Case 3
                Return My.Resources.dice2
            Case 4
                Return My.Resources.dice21
            Case 5
                Return My.Resources.dice1
            Case 6
                Return My.Resources.dice15
            Case 7
                Return My.Resources.dice5
            Case 8
                Return My.Resources.dice56
            Case 21
                Return My.Resources.dice2
            Case 22
                Return My.Resources.dice24
            Case 23
                Return My.Resources.dice4
            Case 24
                Return My.Resources.dice45
            Case 25
                Return My.Resources.dice5
            Case 26
                Return My.Resources.dice53
            Case 27
                Return My.Resources.dice3
            Case 28
                Return My.Resources.dice32
            Case Else
                Return My.Resources.dice32
        End Select

    End Function

    Private Sub ActionRoll_Click(sender As System.Object, e As System.EventArgs) Handles ActionRoll.Click

        ' Hides the action choices and shows btnDiceRoll before rolling, because ROLL_DICE writes
        ' its progress text and result onto that button.
        Action1.Visible = False
        ActionWarp.Visible = False
        ActionRoll.Visible = False
        ActionGuess.Visible = False

        btnDiceRoll.Visible = True

        ROLL_DICE()

    End Sub

    ''' <summary>
    ''' Searches only the form's top-level controls for pnlCardSheet by name. CloseCardSheet does
    ''' nothing while lblOnePlayerGameStart is visible, and otherwise it shows lblViewCardSheet
    ''' again. That is why mode 2 hides the label only after the close has run.
    ''' </summary>
    Sub HideCardSheetIfItIsVisible(intMode As Integer)

        ' Ensure card sheet is not visible
        Dim ctlControl As Control

        'First look at the actual control on the form 
        For Each ctlControl In Me.Controls

            'The actual Card Sheet
            If ctlControl.Name = "pnlCardSheet" Then
                If ctlControl.Visible Then CloseCardSheet()
            End If

        Next

        'Now, hide a label on the form
        If intMode = 2 Then
            If lblViewCardSheet.Visible Then
                lblViewCardSheet.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Modes are 1 for a wrong guess, 2 for a win by the current player and 3 for nobody guessing.
    ''' Modes 1 and 2 show whatever strGuessPerson, strGuessHorse and strGuessLocation already hold.
    ''' The method does not return until its wait ends.
    ''' </summary>
    Public Sub ShowFinalScreen(intMode As Integer)

        ' This displays the results of the final vote.

        ' VARIABLES
        Dim sndPlayer As New SoundPlayer
        Dim intCenter As Integer
        Dim intSeconds As Integer
        Dim tmeEnd As Date
        Dim drwCard As DataRow

        ' CONTROLS
        ' lblFinalGuessBackground
        ' lblFinalGuessMessage

        If intMode = 1 Then
            ' Mode 1 holds the screen for 6 seconds, and every other mode holds it for 40.
            intSeconds = 6
        Else
            intSeconds = 40
        End If

        HideCardSheetIfItIsVisible(intMode)

        'Nobody guessed, so show the actual answer
        If intMode = 3 Then
            ' Cards with PlayerNumber 0 are read as the answer, one per type: H for horse, L for
            ' location, P for person. If more than one row has the same type, the last one read
            ' wins.
            For Each drwCard In tblC.Rows
                If drwCard.Item("PlayerNumber") = 0 Then
                    If drwCard.Item("Type") = "H" Then strGuessHorse = drwCard.Item("CardName")
                    If drwCard.Item("Type") = "L" Then strGuessLocation = drwCard.Item("CardName")
                    If drwCard.Item("Type") = "P" Then strGuessPerson = drwCard.Item("CardName")
                End If
            Next
        End If

        Try
            If intMode = 1 Then
                ' Sound files are looked up in the application's base folder. SoundPlayer.Play
                ' plays them asynchronously, and any exception from loading or playing is
                ' swallowed, so the screen still shows without sound.
                sndPlayer.SoundLocation = AppDomain.CurrentDomain.BaseDirectory & "ending2.wav"
            Else
                sndPlayer.SoundLocation = AppDomain.CurrentDomain.BaseDirectory & "ending1.wav"
            End If
            sndPlayer.Play()
        Catch ex As Exception
        End Try

        lblFinalGuessBackground.Left = 0
        lblFinalGuessBackground.Width = Me.Width
        lblFinalGuessBackground.Height = 500
        ' Centres the 500-pixel band vertically. For example, with a form height of 900, the
        ' band's Top is 200, the cards sit at 350 and the message at 250.
        lblFinalGuessBackground.Top = CInt((Me.Height - lblFinalGuessBackground.Height) / 2)
        lblFinalGuessBackground.Visible = True

        FinalPerson.Top = lblFinalGuessBackground.Top + 150
        FinalHorse.Top = lblFinalGuessBackground.Top + 150
        FinalLocation.Top = lblFinalGuessBackground.Top + 150

        lblFinalGuessMessage.Width = Me.Width
        lblFinalGuessMessage.Left = 0
        lblFinalGuessMessage.Top = lblFinalGuessBackground.Top + 50
        lblFinalGuessMessage.Visible = True
        ' Brought to the front so it draws over the background label.
        lblFinalGuessMessage.BringToFront()

        Select Case intMode
            Case 1
                lblFinalGuessMessage.Text = "Sorry, wrong guess!"
            Case 2
                lblFinalGuessMessage.Text = "Congratulations " & GetCurrentPlayerName() & "!  You win!!!!"
            Case 3
                lblFinalGuessMessage.ForeColor = Color.White
                lblFinalGuessMessage.Text = "Nobody guessed correctly!  The right answer was:"
        End Select

        intCenter = CInt(Me.Width / 2)
        ' The three cards are placed 300 pixels apart around the centre. For example, a width of
        ' 1200 puts them at 200, 500 and 800.
        FinalPerson.Left = intCenter - 400
        FinalHorse.Left = intCenter - 100
        FinalLocation.Left = intCenter + 200

        ' A name that matches no case leaves the picture box with whatever image it already had.
        Select Case strGuessPerson
            Case "Amy"
                FinalPerson.Image = My.Resources.card_person_amy
            Case "Lou"
                FinalPerson.Image = My.Resources.card_person_lou
            Case "Georgie"
                FinalPerson.Image = My.Resources.card_person_georgie
            Case "Ty"
                FinalPerson.Image = My.Resources.card_person_ty
            Case "Jack"
                FinalPerson.Image = My.Resources.card_person_jack
            Case "Tim"
                FinalPerson.Image = My.Resources.card_person_tim
        End Select

        Select Case strGuessHorse
            Case "Harley"
                FinalHorse.Image = My.Resources.card_horse_harley
            Case "Paint"
                FinalHorse.Image = My.Resources.card_horse_paint
            Case "Pegasus"
                FinalHorse.Image = My.Resources.card_horse_pegasus
            Case "Phoenix"
                FinalHorse.Image = My.Resources.card_horse_phoenix
            Case "Spartan"
                FinalHorse.Image = My.Resources.card_horse_spartan
            Case "Sugarfoot"
                FinalHorse.Image = My.Resources.card_horse_sugarfoot
        End Select

        Select Case strGuessLocation
            Case LOCATION_BRIAR_RIDGE
                FinalLocation.Image = My.Resources.card_place_briar_ridge
            Case LOCATION_HEARTLAND_RANCH_HOUSE
                FinalLocation.Image = My.Resources.card_place_heartland_ranch_house
            Case LOCATION_LOU_AND_PETERS_HOUSE
                FinalLocation.Image = My.Resources.card_place_lou_peters_house
            Case LOCATION_MAGGIES_DINER
                FinalLocation.Image = My.Resources.card_place_maggies_diner
            Case LOCATION_THE_BARN
                FinalLocation.Image = My.Resources.card_place_the_barn
            Case LOCATION_THE_CHICKEN_COOP
                FinalLocation.Image = My.Resources.card_place_chicken_coop
            Case LOCATION_THE_LOFT
                FinalLocation.Image = My.Resources.card_place_the_loft
            Case LOCATION_THE_TRAINING_PEN
                FinalLocation.Image = My.Resources.card_place_training_pen
            Case LOCATION_THE_VET
                FinalLocation.Image = My.Resources.card_place_the_vet
        End Select

        FinalPerson.Visible = True
        FinalHorse.Visible = True
        FinalLocation.Visible = True
        FinalPerson.BringToFront()
        FinalHorse.BringToFront()
        FinalLocation.BringToFront()

        ' The backdrop is stretched to fill the whole form only after the cards and message were
        ' placed against the centred band, so their positions do not move.
        If intMode = 2 Or intMode = 3 Then
            lblFinalGuessBackground.Top = 0
            lblFinalGuessBackground.Height = Me.Height
        End If

        ' This waits by spinning while DoEvents keeps the form repainting and handling input, so
        ' clicks are still processed during the wait.
        tmeEnd = DateAdd(DateInterval.Second, intSeconds, Date.Now)
        Do While Date.Now < tmeEnd
            Application.DoEvents()
        Loop

        ' Everything this method showed is hidden again, while the card sheet and lblViewCardSheet
        ' stay as HideCardSheetIfItIsVisible left them.
        FinalPerson.Visible = False
        FinalHorse.Visible = False
        FinalLocation.Visible = False
        lblFinalGuessBackground.Visible = False
        lblFinalGuessMessage.Visible = False

    End Sub

    ''' <summary>
    ''' Picks a location from the clock's current second, in the same way as the dice roll. Calls
    ''' made within the same second return the same location.
    ''' </summary>
    Public Function GetRandomLocation() As String

        Dim strRandomLocation As String = ""
        Dim intLocation As Integer

        ' Second + 1 is 1 to 60, and taking away 9 repeatedly leaves (second mod 9) + 1. For
        ' example, second 30 gives 31, then 22, 13 and finally 4, which is the fourth location.
        intLocation = Date.Now.Second + 1

        Do While intLocation > 9
            intLocation = intLocation - 9
        Loop

        Select Case intLocation
            Case 1
                strRandomLocation = LOCATION_BRIAR_RIDGE
            Case 2
                strRandomLocation = LOCATION_HEARTLAND_RANCH_HOUSE
            Case 3
                strRandomLocation = LOCATION_LOU_AND_PETERS_HOUSE
            Case 4
                strRandomLocation = LOCATION_MAGGIES_DINER
            Case 5
                strRandomLocation = LOCATION_THE_BARN
            Case 6
                strRandomLocation = LOCATION_THE_CHICKEN_COOP
            Case 7
                strRandomLocation = LOCATION_THE_LOFT
            Case 8
                strRandomLocation = LOCATION_THE_TRAINING_PEN
            Case 9
                strRandomLocation = LOCATION_THE_VET
        End Select

        Return strRandomLocation

    End Function

    Private Sub lblOnePlayerGameStart_Click(sender As System.Object, e As System.EventArgs) Handles lblOnePlayerGameStart.Click

        ' The start label is hidden first because CloseCardSheet does nothing while it is visible.
        ' Hiding it lets the sheet be opened and closed freely from here on.
        lblOnePlayerGameStart.Visible = False
        Me.Controls("pnlCardSheet").Visible = False

        DoneWithCardDistributionSetupGame()

        lblViewCardSheet.Top = lblPlayer1.Top
        lblViewCardSheet.Left = Me.Width - 200
        lblViewCardSheet.Visible = True

        Dim drwPlayer() As DataRow
        ' The title uses the name on player 1's tblP row and reads the first match. It also
        ' explains the starring of card names handled by CardSheetClickOnCardName.
        drwPlayer = tblP.Select("PlayerNumber=1")

        Me.Controls("pnlCardSheet").Controls("lblCardSheetTitle").Text = drwPlayer(0).Item("PlayerName") & " Card Sheet" & vbNewLine & vbNewLine & "If you want indicate that a card is one of the final answers, click on the card name to put stars by its name."
        Me.Controls("pnlCardSheet").Controls("lblCardSheetClose").Visible = True

    End Sub

    Private Sub lblViewCardSheet_Click(sender As System.Object, e As System.EventArgs) Handles lblViewCardSheet.Click
        ' Showing the sheet hides the label that opens it, and CloseCardSheet brings that label
        ' back.
        Me.Controls("pnlCardSheet").Visible = True
        lblViewCardSheet.Visible = False
    End Sub

    Public Sub CloseCardSheet()

        ' While the one-player start label is showing, the sheet stays open.
        If lblOnePlayerGameStart.Visible = True Then
            Exit Sub
        Else
            Me.Controls("pnlCardSheet").Visible = False
            lblViewCardSheet.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Blocks the caller for about intMilliseconds by spinning on DoEvents, so painting and other
    ''' event handlers keep running during the pause.
    ''' </summary>
    Public Sub GamePause(intMilliseconds As Integer)

        Dim tmePause As Date = Date.Now.AddMilliseconds(intMilliseconds)
        Do Until tmePause < Date.Now
            Application.DoEvents()
        Loop

    End Sub

    Public Sub CardSheetClickOnCardName(sender As System.Windows.Forms.Label, e As System.EventArgs)

        'This will add 3 stars to the end of the card name to indicate it is one of the final answers

        If Mid(sender.Name, 13, 1) = "L" Then
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL1").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL1").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL2").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL2").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL3").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL3").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL4").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL4").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL5").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL5").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL6").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL6").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL7").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL7").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL8").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL8").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetL9").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetL9").Text)
        End If

        If Mid(sender.Name, 13, 1) = "H" Then
            Me.Controls("pnlCardSheet").Controls("lblCardSheetH1").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetH1").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetH2").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetH2").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetH3").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetH3").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetH4").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetH4").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetH5").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetH5").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetH6").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetH6").Text)
        End If

        If Mid(sender.Name, 13, 1) = "P" Then
            Me.Controls("pnlCardSheet").Controls("lblCardSheetP1").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetP1").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetP2").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetP2").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetP3").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetP3").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetP4").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetP4").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetP5").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetP5").Text)
            Me.Controls("pnlCardSheet").Controls("lblCardSheetP6").Text = RemoveStars(Me.Controls("pnlCardSheet").Controls("lblCardSheetP6").Text)
        End If

        ' sender is one of the labels just cleared, so its Text here no longer has stars.
        sender.Text = sender.Text & " ***"

    End Sub

    ''' <summary>
    ''' Strips exactly one trailing " ***". For example, "X ***" becomes "X", while text shorter
    ''' than 4 characters or without the suffix is returned unchanged.
    ''' </summary>
    Public Function RemoveStars(strText As String) As String

        If Strings.Right(strText, 4) = " ***" Then
            Return Strings.Left(strText, Len(strText) - 4)
        Else
            Return strText
        End If

    End Function

End Class
