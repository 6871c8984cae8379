' Builds the game's data tables, the on-screen board, and the handling of a player's move on it.
' PrepData creates the card, player and guess tables the first time it runs and, on every call,
' gives card and player rows fresh random sort keys and puts players back at the start. GenBoard
' reads a 25 by 25 grid from a resource into BoardData, lays out one clickable label per cell plus
' the place pictures and a frame, and wires cell clicks to GameLabelClick. GameLabelClick reads
' tblP, blnPlayerIsMoving, intCurrentPlayer and intPlayerDiceRoll, so PrepData must run before any
' cell is clicked. The PS handlers line a marker up with the clicked option and show a text box
' only for the P option.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each PS group works the same way: the X marker moves to the top of the clicked option, and
    ''' every option except P hides the group's text box.
    ''' </summary>
    Private Sub PSTimC_Click(sender As System.Object, e As System.EventArgs) Handles PSTimC.Click
        PSTimX.Top = PSTimC.Top
        PSTimT.Visible = False
    End Sub

    Private Sub PSTimP_Click(sender As System.Object, e As System.EventArgs) Handles PSTimP.Click
        PSTimX.Top = PSTimP.Top
        PSTimT.Visible = True
        ' Focus goes to the text box as it appears, so typing can start without another click.
        PSTimT.Focus()
    End Sub

    Private Sub PSLouC_Click(sender As System.Object, e As System.EventArgs) Handles PSLouC.Click
        PSLouX.Top = PSLouC.Top
        PSLouT.Visible = False
    End Sub

    Private Sub PSLouNP_Click(sender As System.Object, e As System.EventArgs) Handles PSLouNP.Click
        PSLouX.Top = PSLouNP.Top
        PSLouT.Visible = False
    End Sub

    Private Sub PSLouP_Click(sender As System.Object, e As System.EventArgs) Handles PSLouP.Click
        PSLouX.Top = PSLouP.Top
        PSLouT.Visible = True
        PSLouT.Focus()
    End Sub

    Private Sub PSGeorgieC_Click(sender As System.Object, e As System.EventArgs) Handles PSGeorgieC.Click
        PSGeorgieX.Top = PSGeorgieC.Top
        PSGeorgieT.Visible = False
    End Sub

    Private Sub PSGeorgieNP_Click(sender As System.Object, e As System.EventArgs) Handles PSGeorgieNP.Click
        PSGeorgieX.Top = PSGeorgieNP.Top
        PSGeorgieT.Visible = False
    End Sub

    Private Sub PSGeorgieP_Click(sender As System.Object, e As System.EventArgs) Handles PSGeorgieP.Click
        PSGeorgieX.Top = PSGeorgieP.Top
        PSGeorgieT.Visible = True
        PSGeorgieT.Focus()
    End Sub

    ''' <summary>
    ''' Each table is built only while its field is still Nothing, so repeated calls keep existing
    ''' rows and only rerun the two reset loops at the end.
    ''' </summary>
    Public Sub PrepData()
        If tblC Is Nothing = True Then
            Dim dc As DataColumn
            Dim dr As DataRow

            ' RandomSort and PlayerNumber stay empty here; the reset loop below fills both on
            ' every call.
            tblC = New DataTable("Cards")
            dc = New DataColumn("Type", Type.GetType("System.String"))
            tblC.Columns.Add(dc)
            dc = New DataColumn("CardName", Type.GetType("System.String"))
            tblC.Columns.Add(dc)
            dc = New DataColumn("RandomSort", Type.GetType("System.Int16"))
            tblC.Columns.Add(dc)
            dc = New DataColumn("PlayerNumber", Type.GetType("System.String"))
            tblC.Columns.Add(dc)
            dc = New DataColumn("CardID", Type.GetType("System.Int16"))
            tblC.Columns.Add(dc)

            ' Rows come in three groups by Type: six H rows, six P rows and nine L rows, 21 in
            ' all.
            dr = tblC.NewRow
            dr("Type") = "H" : dr("CardName") = "Spartan" : dr("CardID") = 756
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "H" : dr("CardName") = "Sugarfoot" : dr("CardID") = 788
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "H" : dr("CardName") = "Pegasus" : dr("CardID") = 763
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "H" : dr("CardName") = "Paint" : dr("CardID") = 716
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "H" : dr("CardName") = "Harley" : dr("CardID") = 796
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "H" : dr("CardName") = "Phoenix" : dr("CardID") = 768
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "P" : dr("CardName") = "Amy" : dr("CardID") = 734
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "P" : dr("CardName") = "Ty" : dr("CardID") = 744
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "P" : dr("CardName") = "Lou" : dr("CardID") = 770
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "P" : dr("CardName") = "Jack" : dr("CardID") = 705
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "P" : dr("CardName") = "Tim" : dr("CardID") = 792
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "P" : dr("CardName") = "Georgie" : dr("CardID") = 773
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            ' Location rows take their names from the LOCATION_ constants, so their text matches
            ' whatever those constants hold wherever else they are compared.
            dr("Type") = "L" : dr("CardName") = LOCATION_THE_LOFT : dr("CardID") = 725
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_THE_CHICKEN_COOP : dr("CardID") = 738
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_HEARTLAND_RANCH_HOUSE : dr("CardID") = 782
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_MAGGIES_DINER : dr("CardID") = 752
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_LOU_AND_PETERS_HOUSE : dr("CardID") = 719
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_BRIAR_RIDGE : dr("CardID") = 713
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_THE_VET : dr("CardID") = 721
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_THE_BARN : dr("CardID") = 702
            tblC.Rows.Add(dr)
            dr = tblC.NewRow
            dr("Type") = "L" : dr("CardName") = LOCATION_THE_TRAINING_PEN : dr("CardID") = 749
            tblC.Rows.Add(dr)
        End If

        If tblP Is Nothing = True Then
            Dim dc As DataColumn
            Dim dr As DataRow

            ' Unlike the Cards table, PlayerNumber and Type are Int16 here, so Select filters such
            ' as "PlayerNumber = 3" in GameLabelClick compare numbers.
            tblP = New DataTable("Players")
            dc = New DataColumn("CardName", Type.GetType("System.String"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("PlayerName", Type.GetType("System.String"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("PlayerNumber", Type.GetType("System.Int16"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("Type", Type.GetType("System.Int16"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("PlayerIsOut", Type.GetType("System.Boolean"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("X", Type.GetType("System.Int16"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("Y", Type.GetType("System.Int16"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("Location", Type.GetType("System.String"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("RandomSort", Type.GetType("System.Int16"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("Target", Type.GetType("System.String"))
            tblP.Columns.Add(dc)
            dc = New DataColumn("StuckMoves", Type.GetType("System.Int16"))
            tblP.Columns.Add(dc)

            ' One row per P card name, in the same order. Only CardName is set; of the rest, the
            ' reset loop below fills just X, Y, Location, RandomSort and StuckMoves.
            dr = tblP.NewRow
            dr("CardName") = "Amy"
            tblP.Rows.Add(dr)
            dr = tblP.NewRow
            dr("CardName") = "Ty"
            tblP.Rows.Add(dr)
            dr = tblP.NewRow
            dr("CardName") = "Lou"
            tblP.Rows.Add(dr)
            dr = tblP.NewRow
            dr("CardName") = "Jack"
            tblP.Rows.Add(dr)
            dr = tblP.NewRow
            dr("CardName") = "Tim"
            tblP.Rows.Add(dr)
            dr = tblP.NewRow
            dr("CardName") = "Georgie"
            tblP.Rows.Add(dr)
        End If

        If tblGuesses Is Nothing = True Then
            Dim dc As DataColumn

            ' Guesses gets a schema only; no rows are added here and the reset loops do not touch
            ' it.
            tblGuesses = New DataTable("Guesses")
            dc = New DataColumn("Type", Type.GetType("System.String"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("CardName", Type.GetType("System.String"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("CardID", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("PlayerNumber", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("Hit", Type.GetType("System.String"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("Distance", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("DoorNumber", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("MoveToX", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("MoveToY", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("Guesses", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
            dc = New DataColumn("RandomSort", Type.GetType("System.Int16"))
            tblGuesses.Columns.Add(dc)
        End If

        ' Rnd returns a value from 0 up to but not including 1, so the key runs from 0 to 1000;
        ' storing it in the Int16 column rounds it, e.g. 0.4567 gives 456.7 and is stored as 457.
        For Each dr As DataRow In tblC.Rows
            dr("RandomSort") = Rnd() * 1000
            ' PlayerNumber is a String column in this table, so the value is stored as the text
            ' "-1".
            dr("PlayerNumber") = -1 'Default
        Next

        ' Every player starts at X 0, Y 0, which lies outside the 1 to 25 grid that GenBoard
        ' builds.
        For Each dr As DataRow In tblP.Rows
            dr("RandomSort") = Rnd() * 1000
            dr("X") = 0
            dr("Y") = 0
            dr("Location") = LOCATION_GAME_BOARD
            ' Timer1_Tick adds one to this count on a blocked step, so it must start as a number.
            dr("StuckMoves") = 0
        Next

    End Sub

    Public Sub GenBoard()
        Dim strBoard As String = My.Resources.boarddata
        ' Turning line breaks into commas lets one Split handle both rows and cells; a trailing
        ' line break only adds unread empty items.
        strBoard = Replace(strBoard, vbNewLine, ",")

        Dim StringValues() As String
        ' At least 625 values are needed, or the loop below throws on an index out of range.
        StringValues = strBoard.Split(",")

        Dim c As Integer = 0
        For Y = 1 To 25
            For X = 1 To 25
                ' Values are read row by row with Y outer and X inner: item 0 goes to X1,Y1, item
                ' 24 to X25,Y1, and item 26 to X2,Y2.
                BoardData(X, Y) = StringValues(c)
                c = c + 1
            Next
        Next

        Dim r1, g1, b1 As Integer
        Dim r2, g2, b2 As Integer

        ' Each cell's colour is mixed from the start and end colours by its distance from the
        ' top-left corner.
        r1 = 248 : g1 = 235 : b1 = 238
        r2 = 251 : g2 = 244 : b2 = 155
        r2 = 240 : g2 = 200 : b2 = 38


        ' Assigning the division to an Integer rounds it: a form 800 pixels high gives 32, then 30
        ' after the next line.
        Dim size As Integer = Me.Height / 25
        size = size - 2

        For X = 1 To 25
            For Y = 1 To 25
                Dim l As New Label
                ' The name encodes the cell's coordinates; GameLabelClick parses it back, and the
                ' place pictures below find their anchor cells by it.
                l.Name = "BOARD_X" & X & "_Y" & Y
                l.Width = size
                l.Height = size
                l.BorderStyle = BorderStyle.FixedSingle

                ' change runs from 0 at X1,Y1 to 48 at X25,Y25. At X13,Y13 it is 24, which gives
                ' red 248 - 4 = 244, green 235 - 17.5 rounded to 217, and blue 238 - 100 = 138.
                Dim change As Integer = (X + Y) - 2
                Dim r, g, b As Integer
                r = (r2 - r1) * change : r = r / 48
                g = (g2 - g1) * change : g = g / 48
                b = (b2 - b1) * change : b = b / 48
                r = r1 + r
                g = g1 + g
                b = b1 + b
                l.BackColor = Color.FromArgb(r, g, b)

                ' Cells marked 1 are still created and added but hidden, so they can't be clicked
                ' yet remain available for the name lookups below.
                If BoardData(X, Y) = 1 Then l.Visible = False

                ' The step equals the cell size, so cells touch. With size 30, column 1 starts at
                ' 15 and column 25 at 735.
                l.Left = (X * size) - 15
                l.Top = (Y * size) - 15

                AddHandler l.Click, AddressOf GameLabelClick

                Me.Controls.Add(l)

                ' Runs once, when the top-right cell is placed: the six player labels stack 30
                ' pixels apart starting 75 pixels right of that cell, and their debug labels share
                ' those tops, 50 pixels in from the form's right edge.
                If Y = 1 And X = 25 Then
                    lblPlayer1.Top = l.Top
                    lblPlayer1.Left = l.Left + 75
                    lblPlayer2.Left = lblPlayer1.Left
                    lblPlayer3.Left = lblPlayer1.Left
                    lblPlayer4.Left = lblPlayer1.Left
                    lblPlayer5.Left = lblPlayer1.Left
                    lblPlayer6.Left = lblPlayer1.Left
                    lblPlayer2.Top = lblPlayer1.Top + 30
                    lblPlayer3.Top = lblPlayer1.Top + 60
                    lblPlayer4.Top = lblPlayer1.Top + 90
                    lblPlayer5.Top = lblPlayer1.Top + 120
                    lblPlayer6.Top = lblPlayer1.Top + 150
                    lblPlayer1Debug.Top = lblPlayer1.Top
                    lblPlayer2Debug.Top = lblPlayer2.Top
                    lblPlayer3Debug.Top = lblPlayer3.Top
                    lblPlayer4Debug.Top = lblPlayer4.Top
                    lblPlayer5Debug.Top = lblPlayer5.Top
                    lblPlayer6Debug.Top = lblPlayer6.Top
                    lblPlayer1Debug.Left = Me.Width - 50
                    lblPlayer2Debug.Left = Me.Width - 50
                    lblPlayer3Debug.Left = Me.Width - 50
                    lblPlayer4Debug.Left = Me.Width - 50
                    lblPlayer5Debug.Left = Me.Width - 50
                    lblPlayer6Debug.Left = Me.Width - 50
                End If
            Next Y
        Next X

        ' Each place picture starts at the top-left of a named cell and spans whole cells.
        ' Controls.Add puts each new control at the back of the z-order, so the pictures sit
        ' behind the cell labels and show wherever those cells are hidden.
        Dim p As PictureBox

        p = New PictureBox
        p.Name = "place_briar_ridge"
        p.Image = My.Resources.place_briar_ridge
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X1_Y21").Top
        p.Left = Me.Controls("BOARD_X1_Y21").Left
        p.Width = Me.Controls("BOARD_X1_Y21").Width * 7
        ' Seven cells wide by five high from X1,Y21 covers columns 1 to 7 and rows 21 to 25.
        p.Height = Me.Controls("BOARD_X1_Y21").Height * 5
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_the_vet"
        p.Image = My.Resources.place_the_vet
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X10_Y20").Top
        p.Left = Me.Controls("BOARD_X10_Y20").Left
        p.Width = Me.Controls("BOARD_X10_Y20").Width * 8
        p.Height = Me.Controls("BOARD_X10_Y20").Height * 6
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_chicken_coop"
        p.Image = My.Resources.place_chicken_coop
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X10_Y1").Top
        p.Left = Me.Controls("BOARD_X10_Y1").Left
        p.Width = Me.Controls("BOARD_X10_Y1").Width * 7
        p.Height = Me.Controls("BOARD_X10_Y1").Height * 7
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_training_pen"
        p.Image = My.Resources.place_training_pen
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X18_Y9").Top
        p.Left = Me.Controls("BOARD_X18_Y9").Left
        p.Width = Me.Controls("BOARD_X18_Y9").Width * 8
        p.Height = Me.Controls("BOARD_X18_Y9").Height * 8
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_the_barn"
        p.Image = My.Resources.place_the_barn
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X20_Y19").Top
        p.Left = Me.Controls("BOARD_X20_Y19").Left
        p.Width = Me.Controls("BOARD_X20_Y19").Width * 6
        p.Height = Me.Controls("BOARD_X20_Y19").Height * 7
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_maggies_diner"
        p.Image = My.Resources.place_maggies_diner
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X1_Y7").Top
        p.Left = Me.Controls("BOARD_X1_Y7").Left
        p.Width = Me.Controls("BOARD_X1_Y7").Width * 7
        p.Height = Me.Controls("BOARD_X1_Y7").Height * 5
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_lou_peters_house"
        p.Image = My.Resources.place_lou_peters_house
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X1_Y14").Top
        p.Left = Me.Controls("BOARD_X1_Y14").Left
        p.Width = Me.Controls("BOARD_X1_Y14").Width * 7
        p.Height = Me.Controls("BOARD_X1_Y14").Height * 5
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_heartland_ranch_house"
        p.Image = My.Resources.place_heartland_ranch_house
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X19_Y1").Top
        p.Left = Me.Controls("BOARD_X19_Y1").Left
        p.Width = Me.Controls("BOARD_X19_Y1").Width * 7
        p.Height = Me.Controls("BOARD_X19_Y1").Height * 6
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_the_loft"
        p.Image = My.Resources.place_the_loft
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X1_Y1").Top
        p.Left = Me.Controls("BOARD_X1_Y1").Left
        p.Width = Me.Controls("BOARD_X1_Y1").Width * 7
        p.Height = Me.Controls("BOARD_X1_Y1").Height * 4
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        p = New PictureBox
        p.Name = "place_middle"
        p.Image = My.Resources.place_middle
        p.SizeMode = PictureBoxSizeMode.StretchImage
        p.Top = Me.Controls("BOARD_X10_Y10").Top
        p.Left = Me.Controls("BOARD_X10_Y10").Left
        p.Width = Me.Controls("BOARD_X10_Y10").Width * 6
        ' Six by eight cells from X10,Y10 covers columns 10 to 15 and rows 10 to 17.
        p.Height = Me.Controls("BOARD_X10_Y10").Height * 8
        AddHandler p.Click, AddressOf GamePlaceClick
        Me.Controls.Add(p)

        ' Added last, so the frame is the rearmost control. With size 30 it spans 10 to 770 on
        ' each axis, leaving 5 pixels around the cells at 15 to 765.
        Dim lblBoardFrame As New Label
        lblBoardFrame.Width = size * 25 + 10
        lblBoardFrame.Height = size * 25 + 10
        lblBoardFrame.BorderStyle = BorderStyle.FixedSingle
        lblBoardFrame.BackColor = Color.Sienna
        lblBoardFrame.Left = 10
        lblBoardFrame.Top = 10
        Me.Controls.Add(lblBoardFrame)


    End Sub

    ''' <summary>
    ''' Clicks do nothing unless a move is pending. Every rejected target beeps and exits before the
    ''' flag is cleared, so the player stays in moving mode and can pick another cell.
    ''' </summary>
    Public Sub GameLabelClick(sender As Label, e As EventArgs)
        If blnPlayerIsMoving = True Then
            Dim dr() As DataRow
            Dim OccupiedDR() As DataRow
            Dim X As Integer
            Dim Y As Integer
            Dim MoveToX As Integer
            Dim MoveToY As Integer
            Dim TotalMoves As Integer
            dr = tblP.Select("PlayerNumber = " & intCurrentPlayer)

            ' If the current player number doesn't match exactly one row, no move is made, but the
            ' flag is still cleared and the turn still passes.
            If dr.Length = 1 Then
                Dim LabelNameParts() As String

                LabelNameParts = Split(sender.Name, "_")
                X = dr(0)("X")
                Y = dr(0)("Y")
                ' A name such as BOARD_X12_Y7 splits into BOARD, X12 and Y7; dropping the first
                ' character of the last two gives 12 and 7.
                MoveToX = Microsoft.VisualBasic.Right(LabelNameParts(1), Len(LabelNameParts(1)) - 1)
                MoveToY = Microsoft.VisualBasic.Right(LabelNameParts(2), Len(LabelNameParts(2)) - 1)

                If dr(0)("Location") = LOCATION_GAME_BOARD Then
                    ' Moves are counted in grid steps with no diagonals: from 3,4 to 6,2 is 3 + 2
                    ' = 5, allowed for any roll of 5 or more, so a player may move fewer squares
                    ' than the roll.
                    TotalMoves = Math.Abs(X - MoveToX) + Math.Abs(Y - MoveToY)

                    If TotalMoves > intPlayerDiceRoll Then
                        Beep()
                        Exit Sub
                    End If
                Else
                    ' A player standing in a place is checked by CanPlayerMoveToOrFromPlace
                    ' instead, using the place string converted from the row's Location.
                    If CanPlayerMoveToOrFromPlace(intPlayerDiceRoll, MoveToX, MoveToY, ConvertLocationNameToPlaceString(dr(0)("Location"))) = False Then
                        Beep()
                        Exit Sub
                    End If
                End If

                ' The current player's own row is included too, so clicking the cell it stands on
                ' is rejected unless its Type equals PLAYER_TYPE_NOT_PLAYING.
                OccupiedDR = tblP.Select("X = " & MoveToX & " AND Y = " & MoveToY & " AND Type <> " & PLAYER_TYPE_NOT_PLAYING)
                If OccupiedDR.Length > 0 Then
                    Beep()
                    Exit Sub
                End If


                ' The row is updated before the pawn animates; moving out of a place puts the
                ' player back on the game board.
                dr(0)("X") = MoveToX
                dr(0)("Y") = MoveToY
                If dr(0)("Location") <> LOCATION_GAME_BOARD Then dr(0)("Location") = LOCATION_GAME_BOARD

                ' The pawn control is found by the name "Pawn" followed by the player's CardName.
                Dim p As PictureBox = Me.Controls("Pawn" & dr(0)("CardName"))

                Const PAWN_OFFSET As Integer = 3
                ' The pawn is drawn 3 pixels in from the target cell's top-left corner.
                MovePawn(p, sender.Left + PAWN_OFFSET, sender.Top + PAWN_OFFSET, 10)
            End If

            blnPlayerIsMoving = False
            NextTurn()
        End If
    End Sub

End Class
