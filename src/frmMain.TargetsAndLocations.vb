' Picks targets and squares for computer-controlled players on a 25 by 25 board, and handles a few
' related display steps on the main form. SetTargetForCurrentPlayer reads the current player's row
' in tblP and that player's unhit location guesses in tblGuesses. It scores candidates with
' GetRiverData and skips occupied door squares through IsPlayerAtLocation. It writes the chosen
' location to the player's Target column and the chosen exit square to the form-level
' intMoveOutOfLocationX and intMoveOutOfLocationY. GetFreeSpaceAtLocation also uses
' IsPlayerAtLocation to find an empty square inside a location, SetShowCardText fills one of three
' card labels, and the CGC click hides the guess controls before calling NextTurn.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Sub SetShowCardText(ByVal strCaption As String)
        ' Finds the first open label, and sets the label's text to the passed parameter, strCaption
        Dim intShowCardNumber As Integer
        ' Finds the human players in tblP. When there is more than one, the label shows the
        ' matching card's CardID instead of its name; with one human or none, the passed name is
        ' shown as is.
        Dim rHumanPlayers() As DataRow = tblP.Select("Type=" & PLAYER_TYPE_HUMAN)
        If rHumanPlayers.Count > 1 Then
            For Each r As DataRow In tblC.Rows
                ' Every matching row overwrites strCaption, so if no CardName matches, the caption
                ' stays as passed.
                If r("CardName") = strCaption Then
                    strCaption = r("CardID")
                End If
            Next
        End If
        ' The checks run from 3 down to 1 so that the lowest-numbered hidden label is the one
        ' used. If all three are visible, intShowCardNumber stays 0 and nothing is shown.
        If ShowCard3.Visible = False Then
            intShowCardNumber = 3
        End If
        If ShowCard2.Visible = False Then
            intShowCardNumber = 2
        End If
        If ShowCard1.Visible = False Then
            intShowCardNumber = 1
        End If
        ' If intShowCardNumber is still 0 because all three labels are already visible, no case
        ' matches and the caption is dropped.
        Select Case intShowCardNumber
            Case 1
                ShowCard1.Text = strCaption
                ShowCard1.Visible = True
            Case 2
                ShowCard2.Text = strCaption
                ShowCard2.Visible = True
            Case 3
                ShowCard3.Text = strCaption
                ShowCard3.Visible = True
        End Select
    End Sub

    Function SetTargetForCurrentPlayer() As Boolean
        ' The code indexes rCurrentPlayer(0) without checking the length, so tblP must hold a row
        ' for intCurrentPlayer. Assigning through this DataRow changes tblP itself, so the Target
        ' column written below is the method's real output.
        Dim rCurrentPlayer() As DataRow = tblP.Select("PlayerNumber=" & intCurrentPlayer)
        ' Picks a target for the current player number
        ' Returns False if no targets were found (we don't want this), True if a target is found
        ' If the user has multiple unknown target locations left, we prioritize that before letting them go back and forth
        ' If the user has multiple unknown target cards left, we move the closest one

        Dim rPossibleLocations() As DataRow
        ' These are the current player's location guesses that are not yet hit. The branch that
        ' runs depends on how many there are and on where the player is standing.
        rPossibleLocations = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'L' and HIT = 'N'")

        'if there's only one unknown location left, guess that

        If rPossibleLocations.Length = 1 Then
            'find the third open location that they haven't visited yet
            rPossibleLocations = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and HIT = 'N'")
            ' This second query has no type filter, so it counts unhit guesses of every type,
            ' including the one remaining location. When that total is exactly 3, the player is
            ' sent to Middle Island rather than to the remaining location.
            If rPossibleLocations.Length = 3 Then
                rCurrentPlayer(0)("Target") = "Middle Island"  'overrides actual location data
                Select Case rCurrentPlayer(0)("Location")
                    Case "Heartland Ranch House"
                        ' The exit square depends only on the room the player is in. For an
                        ' unlisted location, such as the open board, the Case Else leaves the
                        ' earlier exit coordinates in place.
                        intMoveOutOfLocationX = 22
                        intMoveOutOfLocationY = 7
                    Case "The Training Pen"
                        intMoveOutOfLocationX = 17
                        intMoveOutOfLocationY = 14
                    Case "The Barn"
                        intMoveOutOfLocationX = 22
                        intMoveOutOfLocationY = 18
                    Case "The Vet"
                        intMoveOutOfLocationX = 14
                        intMoveOutOfLocationY = 19
                    Case "Briar Ridge"
                        intMoveOutOfLocationX = 7
                        intMoveOutOfLocationY = 21
                    Case "Lou and Peter's House"
                        intMoveOutOfLocationX = 3
                        intMoveOutOfLocationY = 13
                    Case "Maggie's Diner"
                        intMoveOutOfLocationX = 8
                        intMoveOutOfLocationY = 9
                    Case "The Loft"
                        intMoveOutOfLocationX = 7
                        intMoveOutOfLocationY = 5
                    Case "The Chicken Coop"
                        intMoveOutOfLocationX = 13
                        intMoveOutOfLocationY = 8
                    Case Else
                        'do nothing
                End Select
            Else
                ' With one location left but a total other than 3, the player moves around a fixed
                ' ring, ignoring which location is unhit: Heartland Ranch House, The Training Pen,
                ' The Barn, The Vet, Briar Ridge, Lou and Peter's House, Maggie's Diner, The Loft,
                ' The Chicken Coop, then back to the start. Unlisted locations leave Target
                ' unchanged.
                Select Case rCurrentPlayer(0)("Location")
                    Case "Heartland Ranch House"
                        rCurrentPlayer(0)("Target") = "The Training Pen"
                        intMoveOutOfLocationX = 22
                        intMoveOutOfLocationY = 7
                    Case "The Training Pen"
                        rCurrentPlayer(0)("Target") = "The Barn"
                        intMoveOutOfLocationX = 17
                        intMoveOutOfLocationY = 14
                    Case "The Barn"
                        rCurrentPlayer(0)("Target") = "The Vet"
                        intMoveOutOfLocationX = 22
                        intMoveOutOfLocationY = 18
                    Case "The Vet"
                        rCurrentPlayer(0)("Target") = "Briar Ridge"
                        ' In this ring, The Vet exits at (9,24), while the Middle Island branch
                        ' above uses (14,19) for the same room.
                        intMoveOutOfLocationX = 9
                        intMoveOutOfLocationY = 24
                    Case "Briar Ridge"
                        rCurrentPlayer(0)("Target") = "Lou and Peter's House"
                        intMoveOutOfLocationX = 7
                        intMoveOutOfLocationY = 21
                    Case "Lou and Peter's House"
                        rCurrentPlayer(0)("Target") = "Maggie's Diner"
                        intMoveOutOfLocationX = 3
                        intMoveOutOfLocationY = 13
                    Case "Maggie's Diner"
                        rCurrentPlayer(0)("Target") = "The Loft"
                        intMoveOutOfLocationX = 8
                        intMoveOutOfLocationY = 9
                    Case "The Loft"
                        rCurrentPlayer(0)("Target") = "The Chicken Coop"
                        intMoveOutOfLocationX = 7
                        intMoveOutOfLocationY = 5
                    Case "The Chicken Coop"
                        rCurrentPlayer(0)("Target") = "Heartland Ranch House"
                        intMoveOutOfLocationX = 13
                        intMoveOutOfLocationY = 8
                    Case Else
                        'do nothing
                End Select
            End If
        ElseIf rCurrentPlayer(0)("Location") = "Game Board" Then
            ' if a player is on the game board, find the closest location by river data
            For I As Integer = 0 To rPossibleLocations.Length - 1
                ' On the open board, each unhit location is scored by its grid value at the
                ' player's own square. The score is stored in the Distance column of the
                ' tblGuesses row so that the next Select can sort by it.
                rPossibleLocations(I)("Distance") = GetRiverData(rPossibleLocations(I)("CardName"), rCurrentPlayer(0)("X"), rCurrentPlayer(0)("Y"))
            Next
            ' This is the same filter, now sorted by Distance in ascending order, so element 0 is
            ' the location with the lowest grid value from the player's square.
            rPossibleLocations = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'L' and HIT = 'N'", "Distance")

            rCurrentPlayer(0)("Target") = rPossibleLocations(0)("CardName")
        Else
            'set defaults to not able to move to
            For I As Integer = 0 To rPossibleLocations.Length - 1
                ' A Distance of 99 marks a location that no door can reach; the final filter drops
                ' it. The door number and square are reset to 0 so that values from an earlier
                ' turn are not reused.
                rPossibleLocations(I)("Distance") = 99
                rPossibleLocations(I)("DoorNumber") = 0          'set current most optimal door number to 0
                rPossibleLocations(I)("MoveToX") = 0              'set current most optimal MoveTo X data to 0
                rPossibleLocations(I)("MoveToY") = 0              'set current most optimal MoveTo Y data to 0
            Next
            'loop through the three doors, looking for the closest available location
            For intDoorNumber As Integer = 1 To 3

                ' For each door from 1 to 3 and each candidate location, the code looks up the
                ' door square of the room the player is in. It then keeps, per location, the door
                ' with the lowest grid value.
                For I As Integer = 0 To rPossibleLocations.Length - 1
                    Dim intPossibleX As Integer 'moveto X
                    Dim intPossibleY As Integer 'moveto y
                    ' Door squares are fixed for each room. A square of (0,0) means the room has
                    ' no such door, and the zero-X check below skips it. Only The Vet has three
                    ' real doors, and Briar Ridge and The Loft have one each.
                    Select Case rCurrentPlayer(0)("Location")
                        Case "Briar Ridge"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 7
                                    intPossibleY = 21
                                Case 2
                                    intPossibleX = 0      'current bug, until I find out how to update the database when I make changes to the Briar Ridge doors!!
                                    intPossibleY = 0
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "Heartland Ranch House"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 18
                                    intPossibleY = 3
                                Case 2
                                    intPossibleX = 22  'no corresponding Briar Ridge data (current bug)
                                    intPossibleY = 7
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "Lou and Peter's House"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 3
                                    intPossibleY = 13
                                Case 2
                                    intPossibleX = 8
                                    intPossibleY = 17
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "Maggie's Diner"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 4
                                    intPossibleY = 12
                                Case 2
                                    intPossibleX = 8
                                    intPossibleY = 9
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "The Barn"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 22
                                    intPossibleY = 18
                                Case 2
                                    intPossibleX = 23
                                    intPossibleY = 18
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "The Chicken Coop"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 9
                                    intPossibleY = 5
                                Case 2
                                    intPossibleX = 13
                                    intPossibleY = 8
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "The Loft"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 7
                                    intPossibleY = 5
                                Case 2
                                    intPossibleX = 0
                                    intPossibleY = 0
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "The Training Pen"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 17
                                    intPossibleY = 14
                                Case 2
                                    intPossibleX = 24                  'current bug - no corresponding Heartland Ranch House data
                                    intPossibleY = 8
                                Case 3
                                    intPossibleX = 0
                                    intPossibleY = 0
                            End Select
                        Case "The Vet"
                            Select Case intDoorNumber
                                Case 1
                                    intPossibleX = 9
                                    intPossibleY = 24
                                Case 2
                                    intPossibleX = 14
                                    intPossibleY = 19
                                Case 3
                                    intPossibleX = 18
                                    intPossibleY = 23
                            End Select
                    End Select
                    ' A door square with a player standing on it counts as unusable, so it is
                    ' zeroed and skipped like a missing door.
                    If IsPlayerAtLocation(intPossibleX, intPossibleY) = True Then
                        intPossibleX = 0
                        intPossibleY = 0
                    End If
                    If intPossibleX = 0 Then
                        'do nothing
                    Else
                        Dim intRiverDataAtThisLocation As Integer
                        intRiverDataAtThisLocation = GetRiverData(rPossibleLocations(I)("CardName"), intPossibleX, intPossibleY)
                        ' The comparison is strictly less than, so when two doors tie, the lower
                        ' door number is kept. For example, if door 1 gives 7 and door 2 gives 5
                        ' for The Barn, Distance goes 99, then 7, then 5, and DoorNumber ends as 2
                        ' with door 2's square.
                        If intRiverDataAtThisLocation < CInt(rPossibleLocations(I)("Distance")) Then
                            rPossibleLocations(I)("Distance") = intRiverDataAtThisLocation
                            rPossibleLocations(I)("DoorNumber") = intDoorNumber
                            rPossibleLocations(I)("MoveToX") = intPossibleX
                            rPossibleLocations(I)("MoveToY") = intPossibleY
                        End If
                    End If
                Next
            Next
            ' Rows still at 99 have no usable door, and rows scoring 1 or less are also excluded.
            ' The rest are sorted in ascending order, so element 0 is the nearest reachable
            ' location with its best exit square.
            rPossibleLocations = tblGuesses.Select("PlayerNumber=" & intCurrentPlayer & " and type = 'L' and HIT = 'N' And Distance > 1 and distance < 99", "Distance")
            ' If no location passes the filter, Target and the exit coordinates keep whatever
            ' values they had before this call.
            If rPossibleLocations.Length > 0 Then
                rCurrentPlayer(0)("Target") = rPossibleLocations(0)("CardName")
                intMoveOutOfLocationX = rPossibleLocations(0)("MoveToX")
                intMoveOutOfLocationY = rPossibleLocations(0)("MoveToY")
            End If
        End If
        ' The result reflects only whether Target holds any value, so a Target left from an
        ' earlier call also returns True. False means the column is DBNull.
        If IsDBNull(rCurrentPlayer(0)("Target")) Then Return False Else Return True
    End Function

    ''' <summary>
    ''' Scans every row in tblP, including the player doing the checking, and does not stop at the
    ''' first match. If no row has exactly this X and Y, the function returns its default of False.
    ''' </summary>
    Function IsPlayerAtLocation(ByVal X As Integer, ByVal Y As Integer) As Boolean
        For Each rPlayer As DataRow In tblP.Rows
            If rPlayer("X") = X And rPlayer("Y") = Y Then IsPlayerAtLocation = True
        Next
    End Function

    ''' <summary>
    ''' Accepts either the LOCATION_ constant or the matching resource-style name for each place. It
    ''' reads that place's 25 by 25 grid of integers from the project resources.
    ''' </summary>
    Function GetRiverData(ByVal strLocation As String, ByVal intX As Integer, ByVal intY As Integer) As Integer
        'Returns the river data value of the given location at the square intX, intY
        Dim strChunk As String
        Select Case strLocation
            Case LOCATION_BRIAR_RIDGE, "place_briar_ridge"
                strChunk = My.Resources.place_briar_ridge_data
            Case LOCATION_HEARTLAND_RANCH_HOUSE, "place_heartland_ranch_house"
                strChunk = My.Resources.place_heartland_ranch_house_data
            Case LOCATION_LOU_AND_PETERS_HOUSE, "place_lou_peters_house"
                strChunk = My.Resources.place_lou_peters_house_data
            Case LOCATION_MAGGIES_DINER, "place_maggies_diner"
                strChunk = My.Resources.place_maggies_diner_data
            Case LOCATION_THE_BARN, "place_the_barn"
                strChunk = My.Resources.place_the_barn_data
            Case LOCATION_THE_CHICKEN_COOP, "place_chicken_coop"
                strChunk = My.Resources.place_chicken_coop_data
            Case LOCATION_THE_LOFT, "place_the_loft"
                strChunk = My.Resources.place_the_loft_data
            Case LOCATION_THE_TRAINING_PEN, "place_training_pen"
                strChunk = My.Resources.place_training_pen_data
            Case LOCATION_THE_VET, "place_the_vet"
                strChunk = My.Resources.place_the_vet_data
            Case LOCATION_MIDDLE_ISLAND, "place_middle"
                strChunk = My.Resources.place_middle_data
            Case Else
                ' Any unrecognised name is scored against the Briar Ridge grid.
                strChunk = My.Resources.place_briar_ridge_data  'Added to stop the warnings.
        End Select
        ' Line breaks are turned into commas so that all 25 rows split into one flat array of 625
        ' values.
        strChunk = Replace(strChunk, vbCrLf, ",")
        Dim arrLocationData() As String = strChunk.Split(",")
        Dim I As Integer
        Dim intRow As Integer
        Dim intColumn As Integer
        ' The grid is read row by row, with Y as the row and X as the column, both starting at 1.
        ' The value for (X,Y) sits at index (Y-1)*25 + (X-1); for example, X=3 and Y=2 gives index
        ' 27. An X or Y outside 1 to 25 never matches, so the function returns 0.
        For intRow = 1 To 25
            For intColumn = 1 To 25
                If intColumn = intX And intRow = intY Then
                    ' CInt parses the text cell, so every cell in the resource must be numeric
                    ' text, with no stray spaces that CInt cannot handle.
                    GetRiverData = CInt(arrLocationData(I))
                End If
                I += 1
            Next
        Next
    End Function

    ''' <summary>
    ''' Clears the computer-move message, the five CG controls, the CGC button itself and the guess
    ''' labels before NextTurn runs. This leaves the form without guess controls when play moves on.
    ''' </summary>
    Private Sub CGC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGC.Click
        lblComputerMove.Visible = False
        CG1.Visible = False
        CG2.Visible = False
        CG3.Visible = False
        CG4.Visible = False
        CG5.Visible = False
        CGC.Visible = False
        HideGuessLabels()

        'Identify which player is being asked to guess
        NextTurn()

    End Sub

    ''' <summary>
    ''' Returns, through intFreeSpotX and intFreeSpotY, the first unoccupied square from the six
    ''' fixed squares listed for strLocation. The squares are tried in order 1 to 6.
    ''' </summary>
    Sub GetFreeSpaceAtLocation(ByVal strLocation As String, ByRef intFreeSpotX As Integer, ByRef intFreeSpotY As Integer)
        Dim blnFreeSpace As Boolean 'Determines whether the Free Space selected on the map was good enough to use
        Dim intCounter As Integer
        Dim intFreeSpots(,) As Integer
        ' The array is sized (6,2), so its indices run from 0 to 6 and 0 to 2. Row 0 and column 0
        ' go unused: rows 1 to 6 are the candidates, with column 1 as X and column 2 as Y.
        ReDim intFreeSpots(6, 2)
        'Location of Xs. Claim for locations when they are changed to bigger once
        Select Case strLocation
            Case LOCATION_BRIAR_RIDGE
                intFreeSpots(1, 1) = 2
                intFreeSpots(1, 2) = 22
                intFreeSpots(2, 1) = 4
                intFreeSpots(2, 2) = 22
                intFreeSpots(3, 1) = 6
                intFreeSpots(3, 2) = 22
                intFreeSpots(4, 1) = 2
                intFreeSpots(4, 2) = 24
                intFreeSpots(5, 1) = 4
                intFreeSpots(5, 2) = 24
                intFreeSpots(6, 1) = 6
                intFreeSpots(6, 2) = 24
            Case LOCATION_THE_CHICKEN_COOP
                intFreeSpots(1, 1) = 12
                intFreeSpots(1, 2) = 2
                intFreeSpots(2, 1) = 12
                intFreeSpots(2, 2) = 4
                intFreeSpots(3, 1) = 12
                intFreeSpots(3, 2) = 6
                intFreeSpots(4, 1) = 14
                intFreeSpots(4, 2) = 2
                intFreeSpots(5, 1) = 14
                intFreeSpots(5, 2) = 4
                intFreeSpots(6, 1) = 14
                intFreeSpots(6, 2) = 6
            Case LOCATION_LOU_AND_PETERS_HOUSE
                intFreeSpots(1, 1) = 2
                intFreeSpots(1, 2) = 15
                intFreeSpots(2, 1) = 4
                intFreeSpots(2, 2) = 15
                intFreeSpots(3, 1) = 6
                intFreeSpots(3, 2) = 15
                intFreeSpots(4, 1) = 2
                intFreeSpots(4, 2) = 17
                intFreeSpots(5, 1) = 4
                intFreeSpots(5, 2) = 17
                intFreeSpots(6, 1) = 6
                intFreeSpots(6, 2) = 17
            Case LOCATION_MAGGIES_DINER
                intFreeSpots(1, 1) = 2
                intFreeSpots(1, 2) = 8
                intFreeSpots(2, 1) = 4
                intFreeSpots(2, 2) = 8
                intFreeSpots(3, 1) = 6
                intFreeSpots(3, 2) = 8
                intFreeSpots(4, 1) = 2
                intFreeSpots(4, 2) = 10
                intFreeSpots(5, 1) = 4
                intFreeSpots(5, 2) = 10
                intFreeSpots(6, 1) = 6
                intFreeSpots(6, 2) = 10
            Case LOCATION_THE_BARN
                intFreeSpots(1, 1) = 21
                intFreeSpots(1, 2) = 20
                intFreeSpots(2, 1) = 21
                intFreeSpots(2, 2) = 22
                intFreeSpots(3, 1) = 21
                intFreeSpots(3, 2) = 24
                intFreeSpots(4, 1) = 24
                intFreeSpots(4, 2) = 20
                intFreeSpots(5, 1) = 24
                intFreeSpots(5, 2) = 22
                intFreeSpots(6, 1) = 24
                intFreeSpots(6, 2) = 24
            Case LOCATION_THE_VET
                intFreeSpots(1, 1) = 12
                intFreeSpots(1, 2) = 21
                intFreeSpots(2, 1) = 14
                intFreeSpots(2, 2) = 21
                intFreeSpots(3, 1) = 16
                intFreeSpots(3, 2) = 21
                intFreeSpots(4, 1) = 12
                intFreeSpots(4, 2) = 24
                intFreeSpots(5, 1) = 14
                intFreeSpots(5, 2) = 24
                intFreeSpots(6, 1) = 16
                intFreeSpots(6, 2) = 24
            Case LOCATION_THE_TRAINING_PEN
                intFreeSpots(1, 1) = 22
                intFreeSpots(1, 2) = 11
                intFreeSpots(2, 1) = 22
                intFreeSpots(2, 2) = 13
                intFreeSpots(3, 1) = 22
                intFreeSpots(3, 2) = 15
                intFreeSpots(4, 1) = 24
                intFreeSpots(4, 2) = 11
                intFreeSpots(5, 1) = 24
                intFreeSpots(5, 2) = 13
                intFreeSpots(6, 1) = 24
                intFreeSpots(6, 2) = 15
            Case LOCATION_THE_LOFT
                intFreeSpots(1, 1) = 2
                intFreeSpots(1, 2) = 2
                intFreeSpots(2, 1) = 4
                intFreeSpots(2, 2) = 2
                intFreeSpots(3, 1) = 6
                intFreeSpots(3, 2) = 2
                intFreeSpots(4, 1) = 3
                intFreeSpots(4, 2) = 3
                intFreeSpots(5, 1) = 5
                intFreeSpots(5, 2) = 3
                intFreeSpots(6, 1) = 7
                intFreeSpots(6, 2) = 3
            Case LOCATION_HEARTLAND_RANCH_HOUSE
                intFreeSpots(1, 1) = 20
                intFreeSpots(1, 2) = 3
                intFreeSpots(2, 1) = 22
                intFreeSpots(2, 2) = 3
                intFreeSpots(3, 1) = 24
                intFreeSpots(3, 2) = 3
                intFreeSpots(4, 1) = 20
                intFreeSpots(4, 2) = 5
                intFreeSpots(5, 1) = 22
                intFreeSpots(5, 2) = 5
                intFreeSpots(6, 1) = 24
                intFreeSpots(6, 2) = 5
            Case LOCATION_MIDDLE_ISLAND
                intFreeSpots(1, 1) = 11
                intFreeSpots(1, 2) = 12
                intFreeSpots(2, 1) = 11
                intFreeSpots(2, 2) = 14
                intFreeSpots(3, 1) = 11
                intFreeSpots(3, 2) = 16
                intFreeSpots(4, 1) = 14
                intFreeSpots(4, 2) = 12
                intFreeSpots(5, 1) = 14
                intFreeSpots(5, 2) = 14
                intFreeSpots(6, 1) = 14
                intFreeSpots(6, 2) = 16
        End Select
        ' intCounter starts at 0 and is increased before each read, so the first square tried is
        ' entry 1. For example, at Briar Ridge with (2,22) occupied, the loop returns (4,22).
        While blnFreeSpace = False
            intCounter += 1
            intFreeSpotX = intFreeSpots(intCounter, 1)
            intFreeSpotY = intFreeSpots(intCounter, 2)
            If IsPlayerAtLocation(intFreeSpotX, intFreeSpotY) = False Then blnFreeSpace = True
        End While
    End Sub

End Class
