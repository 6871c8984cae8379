' Runs the game's opening screens: a centred title and intro, then a player-setup grid where each
' of six characters is set to computer, human or not playing, then the deal. Each seat's choice is
' kept only as the Top of its X marker; the option click handlers move the marker and the continue
' handler reads the choice back by comparing Top values. The continue handler checks the grid,
' writes player types and names to tblP, sets one card of each type aside, numbers the players,
' deals the rest round robin and fills tblGuesses. With a single human it builds a runtime card
' sheet panel. Otherwise it shows each human's hand in a message box and then calls
' DoneWithCardDistributionSetupGame.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field is set on every close, whatever the close reason, and the close itself is not
    ''' cancelled here.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        strShowCardName = "QUIT"
    End Sub
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Seeds Rnd from the system timer, so the RandomSort values written with Rnd, such as
        ' those in tblGuesses, differ from one run to the next.
        Randomize()
    End Sub
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim iVerticalSpacing As Integer

        ' "/" gives a Double and assigning it to an Integer property rounds it to a whole pixel.
        imgGameTitle.Left = (Me.Width - imgGameTitle.Width) / 2
        ' Splits the height left after a 50-pixel allowance and the two images into three equal
        ' gaps: above the title, between title and intro, and below the intro. For example, Height
        ' 800 with a 150-high title and a 300-high intro gives (800-50-150-300)/3 = 100, so the
        ' title sits at 100 and the intro at 350.
        iVerticalSpacing = (Me.Height - 50 - imgGameTitle.Height - imgIntro.Height) / 3
        imgGameTitle.Top = iVerticalSpacing
        imgIntro.Top = imgGameTitle.Top + imgGameTitle.Height + iVerticalSpacing
        ' The new-game image shares the intro's top so the two sit side by side; the message label
        ' starts 100 pixels lower in the same column.
        imgNewGame.Top = imgIntro.Top
        lblIntroMsg.Top = imgNewGame.Top + 100

        Dim iHorizontalSpacing As Integer
        ' Three equal gaps again: left of the intro, between the images and right of the new-game
        ' image. Width 1000 with two 400-wide images leaves 200, and 200/3 rounds to 67.
        iHorizontalSpacing = (Me.Width - imgIntro.Width - imgNewGame.Width)
        iHorizontalSpacing = iHorizontalSpacing / 3
        imgIntro.Left = iHorizontalSpacing
        imgNewGame.Left = imgIntro.Left + imgIntro.Width + iHorizontalSpacing
        lblIntroMsg.Left = imgNewGame.Left
        lblIntroMsg.Width = imgNewGame.Width
        lblIntroMsg.Height = 400
    End Sub
    Private Sub imgNewGame_Click(sender As System.Object, e As System.EventArgs) Handles imgNewGame.Click
        imgGameTitle.Visible = False
        imgNewGame.Visible = False
        imgIntro.Visible = False
        lblIntroMsg.Visible = False

        ' The second row of seats starts at 100 + (Height/2 - 100), which is half the form height.
        Dim iSpacingBetweenPlayers As Integer = Me.Height / 2 - 100
        ' The width of one seat block (marker, option column, card image), taken three times for
        ' the three columns in a row.
        Dim iSpacingWidth As Integer = (imgCardPAmy.Width + PSAmyT.Width + PSAmyX.Width) * 3
        Dim iHorizontalSpacing As Integer
        iHorizontalSpacing = Me.Width - 20 - iSpacingWidth
        ' Twelve gaps share the leftover width. The first column uses three (before the marker,
        ' before the options, before the card), each later column uses four because it starts two
        ' gaps after the previous card, and one is left at the right edge. For example, Width 1300
        ' with a 370-wide block gives (1300-20-1110)/12 = 14.17, stored as 14.
        iHorizontalSpacing = iHorizontalSpacing / 12


        ' Each seat stacks its controls at 30-pixel steps from iVertPos: the 1 control, not
        ' playing, computer, human, and then the name box at +120.
        Dim iVertPos As Integer = 100
        imgCardPAmy.Visible = True
        imgCardPAmy.Top = iVertPos
        PSAmy1.Visible = True
        PSAmyC.Visible = True
        PSAmyP.Visible = True
        PSAmyX.Visible = True
        PSAmyNP.Visible = True
        PSAmy1.Top = iVertPos
        PSAmyNP.Top = iVertPos + 30
        PSAmyC.Top = iVertPos + 60
        PSAmyP.Top = iVertPos + 90
        PSAmyT.Top = iVertPos + 120
        ' The marker starts level with the computer option, so a seat nobody clicks is read as a
        ' computer player on continue.
        PSAmyX.Top = PSAmyC.Top
        PSAmyX.Left = iHorizontalSpacing
        PSAmyNP.Left = PSAmyX.Left + PSAmyX.Width + iHorizontalSpacing
        PSAmy1.Left = PSAmyNP.Left
        PSAmyC.Left = PSAmyNP.Left
        PSAmyP.Left = PSAmyNP.Left
        PSAmyT.Left = PSAmyNP.Left
        imgCardPAmy.Left = PSAmyT.Left + PSAmyT.Width + iHorizontalSpacing

        imgCardPGeorgie.Visible = True
        imgCardPGeorgie.Top = iVertPos
        PSGeorgie1.Visible = True
        PSGeorgieC.Visible = True
        PSGeorgieP.Visible = True
        PSGeorgieX.Visible = True
        PSGeorgieNP.Visible = True
        PSGeorgie1.Top = iVertPos
        PSGeorgieNP.Top = iVertPos + 30
        PSGeorgieC.Top = iVertPos + 60
        PSGeorgieP.Top = iVertPos + 90
        PSGeorgieT.Top = iVertPos + 120
        PSGeorgieX.Top = PSGeorgieC.Top
        ' Two gaps separate one column's card image from the next column's marker.
        PSGeorgieX.Left = imgCardPAmy.Left + imgCardPAmy.Width + iHorizontalSpacing + iHorizontalSpacing
        PSGeorgieNP.Left = PSGeorgieX.Left + PSGeorgieX.Width + iHorizontalSpacing
        PSGeorgie1.Left = PSGeorgieNP.Left
        PSGeorgieC.Left = PSGeorgieNP.Left
        PSGeorgieP.Left = PSGeorgieNP.Left
        PSGeorgieT.Left = PSGeorgieNP.Left
        imgCardPGeorgie.Left = PSGeorgieT.Left + PSGeorgieT.Width + iHorizontalSpacing 'horizdist

        imgCardPLou.Visible = True
        imgCardPLou.Top = iVertPos
        PSLou1.Visible = True
        PSLouC.Visible = True
        PSLouP.Visible = True
        PSLouX.Visible = True
        PSLouNP.Visible = True
        PSLou1.Top = iVertPos
        PSLouNP.Top = iVertPos + 30
        PSLouC.Top = iVertPos + 60
        PSLouP.Top = iVertPos + 90
        PSLouT.Top = iVertPos + 120
        PSLouX.Top = PSLouC.Top
        PSLouX.Left = imgCardPGeorgie.Left + imgCardPGeorgie.Width + iHorizontalSpacing + iHorizontalSpacing
        PSLouNP.Left = PSLouX.Left + PSLouX.Width + iHorizontalSpacing
        PSLou1.Left = PSLouNP.Left
        PSLouC.Left = PSLouNP.Left
        PSLouP.Left = PSLouNP.Left
        PSLouT.Left = PSLouNP.Left
        imgCardPLou.Left = PSLouT.Left + PSLouT.Width + iHorizontalSpacing 'horizdist

        ' This is the second row. Its seats copy the Left values of the seat above, so Tim lines
        ' up under Amy, Ty under Georgie and Jack under Lou.
        iVertPos = iVertPos + iSpacingBetweenPlayers

        imgCardPTim.Visible = True
        imgCardPTim.Top = iVertPos
        PSTim1.Visible = True
        PSTimC.Visible = True
        PSTimP.Visible = True
        PSTimX.Visible = True
        PSTimNP.Visible = True
        PSTim1.Top = iVertPos
        PSTimNP.Top = iVertPos + 30
        PSTimC.Top = iVertPos + 60
        PSTimP.Top = iVertPos + 90
        PSTimT.Top = iVertPos + 120
        PSTimX.Top = PSTimC.Top
        imgCardPTim.Left = imgCardPAmy.Left
        PSTim1.Left = PSAmy1.Left
        PSTimNP.Left = PSAmyNP.Left
        PSTimC.Left = PSAmyC.Left
        PSTimP.Left = PSAmyP.Left
        PSTimT.Left = PSAmyT.Left
        PSTimX.Left = PSAmyX.Left

        imgCardPTy.Visible = True
        imgCardPTy.Top = iVertPos
        PSTy1.Visible = True
        PSTyC.Visible = True
        PSTyP.Visible = True
        PSTyX.Visible = True
        PSTyNP.Visible = True
        PSTy1.Top = iVertPos
        PSTyNP.Top = iVertPos + 30
        PSTyC.Top = iVertPos + 60
        PSTyP.Top = iVertPos + 90
        PSTyT.Top = iVertPos + 120
        PSTyX.Top = PSTyC.Top

        imgCardPTy.Left = imgCardPGeorgie.Left
        PSTy1.Left = PSGeorgie1.Left
        PSTyNP.Left = PSGeorgieNP.Left
        PSTyC.Left = PSGeorgieC.Left
        PSTyP.Left = PSGeorgieP.Left
        PSTyT.Left = PSGeorgieT.Left
        PSTyX.Left = PSGeorgieX.Left

        imgCardPJack.Visible = True
        imgCardPJack.Top = iVertPos
        PSJack1.Visible = True
        PSJackC.Visible = True
        PSJackP.Visible = True
        PSJackX.Visible = True
        PSJackNP.Visible = True
        PSJack1.Top = iVertPos
        PSJackNP.Top = iVertPos + 30
        PSJackC.Top = iVertPos + 60
        PSJackP.Top = iVertPos + 90
        PSJackT.Top = iVertPos + 120
        PSJackX.Top = PSJackC.Top

        imgCardPJack.Left = imgCardPLou.Left
        PSJack1.Left = PSLou1.Left
        PSJackNP.Left = PSLouNP.Left
        PSJackC.Left = PSLouC.Left
        PSJackP.Left = PSLouP.Left
        PSJackT.Left = PSLouT.Left
        PSJackX.Left = PSLouX.Left

        lblPSTop.Visible = True
        lblPSTop.Left = 20
        lblPSTop.Top = 15

        imgPSContinue.Visible = True
        imgPSContinue.Left = Me.Width - imgPSContinue.Width - 40
        imgPSContinue.Top = 25

        ' A 5-pixel label with no text, spanning the full width, acts as a rule under the header
        ' label.
        lblPSLine.Visible = True
        lblPSLine.Left = 0
        lblPSLine.Width = Me.Width
        lblPSLine.Height = 5
        lblPSLine.Top = lblPSTop.Top + lblPSTop.Height + 5
        lblPSLine.Text = ""

    End Sub
    Private Sub imgPSContinue_Click(sender As System.Object, e As System.EventArgs) Handles imgPSContinue.Click
        ' Read from the form height before any controls are hidden; 780 is the cut-off.
        If Me.Height < 780 Then blnSmallerScreen = True Else blnSmallerScreen = False
        ' iNumPlayers counts visible name boxes. Only the human option shows a name box, so this
        ' is the number of human seats, not all seats in the game.
        Dim iNumPlayers As Integer = 0
        If PSAmyT.Visible = True Then
            iNumPlayers = iNumPlayers + 1
            ' Checks go Amy, Georgie, Lou, Ty, Jack, Tim and stop at the first blank or
            ' whitespace-only name, so one click shows at most one message.
            If Trim(PSAmyT.Text) = "" Then
                MsgBox("Please enter the person's name who will be playing as Amy.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        If PSGeorgieT.Visible = True Then
            iNumPlayers = iNumPlayers + 1
            If Trim(PSGeorgieT.Text) = "" Then
                MsgBox("Please enter the person's name who will be playing as Georgie.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        If PSLouT.Visible = True Then
            iNumPlayers = iNumPlayers + 1
            If Trim(PSLouT.Text) = "" Then
                MsgBox("Please enter the person's name who will be playing as Lou.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        If PSTyT.Visible = True Then
            iNumPlayers = iNumPlayers + 1
            If Trim(PSTyT.Text) = "" Then
                MsgBox("Please enter the person's name who will be playing as Ty.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        If PSJackT.Visible = True Then
            iNumPlayers = iNumPlayers + 1
            If Trim(PSJackT.Text) = "" Then
                MsgBox("Please enter the person's name who will be playing as Jack.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        If PSTimT.Visible = True Then
            iNumPlayers = iNumPlayers + 1
            If Trim(PSTimT.Text) = "" Then
                MsgBox("Please enter the person's name who will be playing as Tim.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' At least one human seat is required before anything is changed.
        If iNumPlayers = 0 Then
            MsgBox("You must have at least one person playing.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Counts the seats whose marker sits on the not-playing option, by comparing Top values.
        Dim iNumNP As Integer = 0
        If PSAmyNP.Top = PSAmyX.Top Then iNumNP = iNumNP + 1
        If PSGeorgieNP.Top = PSGeorgieX.Top Then iNumNP = iNumNP + 1
        If PSLouNP.Top = PSLouX.Top Then iNumNP = iNumNP + 1
        If PSJackNP.Top = PSJackX.Top Then iNumNP = iNumNP + 1
        If PSTyNP.Top = PSTyX.Top Then iNumNP = iNumNP + 1
        If PSTimNP.Top = PSTimX.Top Then iNumNP = iNumNP + 1

        ' Five not-playing seats leave only one seat in the game, which is rejected. The grid
        ' stays on screen so the user can change a seat.
        If iNumNP = 5 Then
            MsgBox("You need one more player to continue.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Every control on the form is hidden before the deal, including ones the card sheet or
        ' game may show again later.
        Dim c As Control
        For Each c In Me.Controls
            c.Visible = False
        Next


        PrepData()

        Dim dr() As DataRow
        ' Takes the first row of each type in RandomSort order, one random horse, location and
        ' person card, and gives it PlayerNumber 0. The deal below selects PlayerNumber<>0, so
        ' these three cards are never handed out. dr(0) raises an exception if tblC has no card of
        ' that type.
        dr = tblC.Select("Type = 'H'", "RandomSort")
        dr(0)("PlayerNumber") = 0
        dr = tblC.Select("Type = 'L'", "RandomSort")
        dr(0)("PlayerNumber") = 0
        dr = tblC.Select("Type = 'P'", "RandomSort")
        dr(0)("PlayerNumber") = 0

        ' Each select expects a tblP row for that character name. The three option Tops are 30
        ' pixels apart, so only one of them matches the marker and each seat gets one type. The
        ' name is stored only for human seats.
        dr = tblP.Select("CardName='Amy'")
        If PSAmyC.Top = PSAmyX.Top Then dr(0)("Type") = PLAYER_TYPE_COMPUTER
        If PSAmyNP.Top = PSAmyX.Top Then dr(0)("Type") = PLAYER_TYPE_NOT_PLAYING
        If PSAmyP.Top = PSAmyX.Top Then
            dr(0)("Type") = PLAYER_TYPE_HUMAN
            dr(0)("PlayerName") = PSAmyT.Text
        End If

        dr = tblP.Select("CardName='Georgie'")
        If PSGeorgieC.Top = PSGeorgieX.Top Then dr(0)("Type") = PLAYER_TYPE_COMPUTER
        If PSGeorgieNP.Top = PSGeorgieX.Top Then dr(0)("Type") = PLAYER_TYPE_NOT_PLAYING
        If PSGeorgieP.Top = PSGeorgieX.Top Then
            dr(0)("Type") = PLAYER_TYPE_HUMAN
            dr(0)("PlayerName") = PSGeorgieT.Text
        End If

        dr = tblP.Select("CardName='Lou'")
        If PSLouC.Top = PSLouX.Top Then dr(0)("Type") = PLAYER_TYPE_COMPUTER
        If PSLouNP.Top = PSLouX.Top Then dr(0)("Type") = PLAYER_TYPE_NOT_PLAYING
        If PSLouP.Top = PSLouX.Top Then
            dr(0)("Type") = PLAYER_TYPE_HUMAN
            dr(0)("PlayerName") = PSLouT.Text
        End If

        dr = tblP.Select("CardName='Ty'")
        If PSTyC.Top = PSTyX.Top Then dr(0)("Type") = PLAYER_TYPE_COMPUTER
        If PSTyNP.Top = PSTyX.Top Then dr(0)("Type") = PLAYER_TYPE_NOT_PLAYING
        If PSTyP.Top = PSTyX.Top Then
            dr(0)("Type") = PLAYER_TYPE_HUMAN
            dr(0)("PlayerName") = PSTyT.Text
        End If

        dr = tblP.Select("CardName='Tim'")
        If PSTimC.Top = PSTimX.Top Then dr(0)("Type") = PLAYER_TYPE_COMPUTER
        If PSTimNP.Top = PSTimX.Top Then dr(0)("Type") = PLAYER_TYPE_NOT_PLAYING
        If PSTimP.Top = PSTimX.Top Then
            dr(0)("Type") = PLAYER_TYPE_HUMAN
            dr(0)("PlayerName") = PSTimT.Text
        End If
        dr = tblP.Select("CardName='Jack'")
        If PSJackC.Top = PSJackX.Top Then dr(0)("Type") = PLAYER_TYPE_COMPUTER
        If PSJackNP.Top = PSJackX.Top Then dr(0)("Type") = PLAYER_TYPE_NOT_PLAYING
        If PSJackP.Top = PSJackX.Top Then
            dr(0)("Type") = PLAYER_TYPE_HUMAN
            dr(0)("PlayerName") = PSJackT.Text
        End If

        'Assign player numbers to everyone taking part in the game
        Dim z As Integer
        Dim iNumIn As Integer
        ' Active players are ordered by Type value, then by random key, and numbered from 1. Seats
        ' whose type sorts lowest therefore get the lowest numbers, and CreateCardSheet treats
        ' PlayerNumber 1 as the human.
        dr = tblP.Select("Type <> " & PLAYER_TYPE_NOT_PLAYING, "Type, RandomSort")
        ' iNumIn counts both computer and human seats, and it sets the length of the dealing
        ' cycle.
        iNumIn = dr.Length
        For z = 0 To dr.Length - 1
            dr(z)("PlayerNumber") = z + 1
        Next

        'Asssign cards randomly to all players
        Dim iPlayer As Integer
        iPlayer = 0
        ' Deals round robin in random card order, with the counter wrapping back to 1 after
        ' iNumIn. With 15 dealable cards and 4 players, players 1 to 3 get 4 cards each and player
        ' 4 gets 3.
        dr = tblC.Select("PlayerNumber<>0", "RandomSort")
        For z = 0 To dr.Length - 1
            iPlayer = iPlayer + 1
            If iPlayer > iNumIn Then iPlayer = 1
            dr(z)("PlayerNumber") = iPlayer
        Next

        'Create tblGuesses, a table for each player to guess the location/person/weapon of each oppsing player exactly once
        tblGuesses.Rows.Clear()
        Dim drG As DataRow
        dr = tblP.Select("Type <> " & PLAYER_TYPE_NOT_PLAYING)
        For z = 0 To dr.Length - 1
            For Each drCard As DataRow In tblC.Rows
                drG = tblGuesses.NewRow
                drG("PlayerNumber") = dr(z)("PlayerNumber")
                drG("CardName") = drCard("CardName")
                drG("CardID") = drCard("CardID")
                drG("Type") = drCard("Type")
                drG("Hit") = "N"
                drG("Guesses") = 0
                ' A player's own cards start as hits. Every row starts with zero guesses and a
                ' random sort key between 0 and 1000.
                If drCard("PlayerNumber") = dr(z)("PlayerNumber") Then drG("Hit") = "Y"
                drG("RandomSort") = Rnd() * 1000
                tblGuesses.Rows.Add(drG)
            Next
        Next
        ' An empty filter returns all rows, so not-playing seats are also reset to no target and
        ' not out.
        dr = tblP.Select("")
        For z = 0 To dr.Length - 1
            dr(z)("Target") = DBNull.Value
            dr(z)("PlayerIsOut") = False
        Next
        ' iNumPlayers is the human count, so one human with any number of computer players gets
        ' the on-screen card sheet.
        If iNumPlayers = 1 Then 'one player
            CreateCardSheet()
        Else

            ' Each human, in PlayerNumber order, is asked to be alone at the screen and is then
            ' shown their hand as one comma-separated list sorted by CardID.
            dr = tblP.Select("Type = " & PLAYER_TYPE_HUMAN, "PlayerNumber")
            For z = 0 To dr.Length - 1
                If z = 0 Then
                    MsgBox("Because there are multiple players, the computer will tell each person which cards to take, one at at time.  Only one person should be looking at the screen at a time during this process.  " & dr(z)("PlayerName") & ", make sure nobody else is looking at the screen, and press ""OK"" to continue.", MsgBoxStyle.Information)
                Else
                    MsgBox(dr(z)("PlayerName") & ", make sure nobody else is looking at the screen, and press ""OK"" to continue.", MsgBoxStyle.Information)
                End If

                Dim strCards As String = ""
                Dim drC() As DataRow
                drC = tblC.Select("PlayerNumber = " & dr(z)("PlayerNumber"), "CardID")
                Dim iX As Integer
                For iX = 0 To drC.Length - 1
                    ' The separator goes before every name except the first.
                    If strCards <> "" Then
                        strCards = strCards & ", "
                    End If
                    strCards = strCards & drC(iX)("CardName")
                Next
                MsgBox(dr(z)("PlayerName") & ", your cards are: " & strCards)

            Next

            DoneWithCardDistributionSetupGame()
        End If
    End Sub
    ''' <summary>
    ''' Builds the one-human card sheet at run time: a panel listing every card in three sections,
    ''' with player 1's cards shown in bold blue and ticked. It reads player 1's name from tblP, so
    ''' players must already be numbered.
    ''' </summary>
    Sub CreateCardSheet()
        ' Per-type counters that number the card labels lblCardSheetH1, lblCardSheetL1 and so on;
        ' they start at zero on each call.
        Dim iHorse, iLocation, iPerson As Integer
        Dim pnlCardSheet As New System.Windows.Forms.Panel
        ' Both fonts take the font family of CHTy at 12 points.
        Dim fnt As System.Drawing.Font = New System.Drawing.Font(CHTy.Font.FontFamily, 12)
        Dim fntBold As System.Drawing.Font = New System.Drawing.Font(CHTy.Font.FontFamily, 12, FontStyle.Bold)
        pnlCardSheet.Left = 30
        pnlCardSheet.Width = 500
        pnlCardSheet.Height = 300
        pnlCardSheet.Top = 30
        pnlCardSheet.BackColor = System.Drawing.Color.LightSteelBlue
        pnlCardSheet.BorderStyle = BorderStyle.FixedSingle
        pnlCardSheet.Name = "pnlCardSheet"
        Me.Controls.Add(pnlCardSheet)

        Dim lbl As System.Windows.Forms.Label
        Dim dr() As DataRow
        Dim a, b As Integer

        lbl = New System.Windows.Forms.Label
        lbl.Text = "Close"
        lbl.Top = 20
        lbl.Left = pnlCardSheet.Width - lbl.Width + 20
        lbl.Font = fntBold
        lbl.ForeColor = Color.Gray
        lbl.Name = "lblCardSheetClose"
        ' The close label is created hidden, with CloseCardSheet as its click handler.
        lbl.Visible = False
        AddHandler lbl.Click, AddressOf CloseCardSheet

        pnlCardSheet.Controls.Add(lbl)

        lbl = New System.Windows.Forms.Label
        dr = tblP.Select("PlayerNumber=1")
        lbl.Text = dr(0)("PlayerName") & ", here is your cardsheet.  You have been dealt "
        dr = tblC.Select("PlayerNumber=1")
        ' The count is the number of cards dealt to player 1.
        lbl.Text = lbl.Text & dr.Length & " cards, which are written in blue, and have been marked.  During the game, to access your cardsheet, press the ""View Card Sheet"" button in the top right-hand corner of the screen."
        lbl.Top = 20
        lbl.Left = 20
        lbl.Width = pnlCardSheet.Width - 40
        lbl.TextAlign = ContentAlignment.MiddleCenter
        lbl.AutoSize = False

        lbl.Font = fnt
        lbl.Height = 75
        lbl.Name = "lblCardSheetTitle"
        pnlCardSheet.Controls.Add(lbl)

        ' iVert is the running top of the next row. Each section adds a gap (15 on a form under
        ' 750 high, 30 otherwise) and each card row adds a step (20 or 24).
        Dim iVert As Integer = 60
        ' Sections always come in the order People, Horses, Locations, each sorted by card name.
        For a = 1 To 3
            Select Case a
                Case 1
                    dr = tblC.Select("Type='P'", "CardName")
                Case 2
                    dr = tblC.Select("Type='H'", "CardName")
                Case 3
                    dr = tblC.Select("Type='L'", "CardName")
            End Select
            If Me.Height < 750 Then
                iVert = iVert + 15
            Else
                iVert = iVert + 30
            End If

            For b = 0 To dr.Length - 1

                If Me.Height < 750 Then
                    iVert = iVert + 20
                Else
                    iVert = iVert + 24
                End If

                ' The first card row of each section also gets the section heading at the left
                ' edge, on the same line.
                If b = 0 Then
                    lbl = New System.Windows.Forms.Label
                    lbl.Top = iVert
                    lbl.Left = 25
                    lbl.Text = dr(b)("CardName")
                    Select Case a
                        Case 1
                            lbl.Text = "People:"
                        Case 2
                            lbl.Text = "Horses:"
                        Case 3
                            lbl.Text = "Locations:"
                    End Select
                    lbl.Width = 100
                    lbl.ForeColor = System.Drawing.Color.Black
                    lbl.Font = fntBold
                    pnlCardSheet.Controls.Add(lbl)
                End If

                lbl = New System.Windows.Forms.Label
                lbl.Top = iVert
                lbl.Left = 160
                lbl.Text = dr(b)("CardName")
                lbl.Width = 300
                ' Player 1's own cards are drawn in bold blue; all others are plain black.
                If dr(b)("PlayerNumber") = 1 Then
                    lbl.ForeColor = System.Drawing.Color.Blue
                    lbl.Font = fntBold
                Else
                    lbl.ForeColor = System.Drawing.Color.Black
                    lbl.Font = fnt
                End If
                Select Case dr(b)("Type")
                    Case "H"
                        iHorse = iHorse + 1
                        lbl.Name = "lblCardSheetH" & iHorse
                    Case "L"
                        iLocation = iLocation + 1
                        lbl.Name = "lblCardSheetL" & iLocation
                    Case "P"
                        iPerson = iPerson + 1
                        lbl.Name = "lblCardSheetP" & iPerson
                End Select
                ' All card labels share the CardSheetClickOnCardName click handler.
                AddHandler lbl.Click, AddressOf CardSheetClickOnCardName
                pnlCardSheet.Controls.Add(lbl)

                Dim chk As New System.Windows.Forms.CheckBox
                ' The check box name carries the CardID, and the box is ticked only for player 1's
                ' own cards.
                chk.Name = "chkCardSheet" & dr(b)("CardID")
                If dr(b)("PlayerNumber") = 1 Then
                    chk.Checked = True
                Else
                    chk.Checked = False
                End If
                chk.Top = iVert
                chk.Left = 130
                pnlCardSheet.Controls.Add(chk)

            Next
        Next

        ' The panel height follows the last row plus 30. For example, on a tall form with 6
        ' people, 6 horses and 6 locations, iVert ends at 60 + 3*30 + 18*24 = 582, so the panel is
        ' 612 high.
        pnlCardSheet.Height = iVert + 30
        pnlCardSheet.BringToFront()

        Dim iWidth As Integer
        ' Centres lblOnePlayerGameStart in the space right of the panel. Width 1200, a panel
        ' spanning 30 to 530 and a 300-wide label give (1200-530-300)/2 = 185, so the label lands
        ' at 715.
        iWidth = Me.Width - pnlCardSheet.Left - pnlCardSheet.Width - lblOnePlayerGameStart.Width
        iWidth = iWidth / 2
        lblOnePlayerGameStart.Left = pnlCardSheet.Left + pnlCardSheet.Width + iWidth
        lblOnePlayerGameStart.Top = 300
        lblOnePlayerGameStart.Visible = True

    End Sub
    ''' <summary>
    ''' The option handlers move the seat's marker to the clicked option's Top, which is all the
    ''' state the continue handler reads. Hiding the name box means the seat no longer counts as
    ''' human.
    ''' </summary>
    Private Sub PSAmyC_Click(sender As System.Object, e As System.EventArgs) Handles PSAmyC.Click
        PSAmyX.Top = PSAmyC.Top
        PSAmyT.Visible = False
    End Sub
    Private Sub PSAmyNP_Click(sender As System.Object, e As System.EventArgs) Handles PSAmyNP.Click
        PSAmyX.Top = PSAmyNP.Top
        PSAmyT.Visible = False
    End Sub
    ''' <summary>
    ''' The human option shows the name box and gives it focus for typing.
    ''' </summary>
    Private Sub PSAmyP_Click(sender As System.Object, e As System.EventArgs) Handles PSAmyP.Click
        PSAmyX.Top = PSAmyP.Top
        PSAmyT.Visible = True
        PSAmyT.Focus()
    End Sub

    ''' <summary>
    ''' Jack's handlers follow the same pattern as Amy's.
    ''' </summary>
    Private Sub PSJackC_Click(sender As System.Object, e As System.EventArgs) Handles PSJackC.Click
        PSJackX.Top = PSJackC.Top
        PSJackT.Visible = False
    End Sub
    Private Sub PSJackNP_Click(sender As System.Object, e As System.EventArgs) Handles PSJackNP.Click
        PSJackX.Top = PSJackNP.Top
        PSJackT.Visible = False
    End Sub
    Private Sub PSJackP_Click(sender As System.Object, e As System.EventArgs) Handles PSJackP.Click
        PSJackX.Top = PSJackP.Top
        PSJackT.Visible = True
        PSJackT.Focus()
    End Sub

    ''' <summary>
    ''' Ty's handlers follow the same pattern as Amy's.
    ''' </summary>
    Private Sub PSTyC_Click(sender As System.Object, e As System.EventArgs) Handles PSTyC.Click
        PSTyX.Top = PSTyC.Top
        PSTyT.Visible = False
    End Sub
    Private Sub PSTyNP_Click(sender As System.Object, e As System.EventArgs) Handles PSTyNP.Click
        PSTyX.Top = PSTyNP.Top
        PSTyT.Visible = False
    End Sub
    Private Sub PSTyP_Click(sender As System.Object, e As System.EventArgs) Handles PSTyP.Click
        PSTyX.Top = PSTyP.Top
        PSTyT.Visible = True
        PSTyT.Focus()
    End Sub

    ''' <summary>
    ''' Tim's not-playing option uses the same marker and name-box pattern.
    ''' </summary>
    Private Sub PSTimNP_Click(sender As System.Object, e As System.EventArgs) Handles PSTimNP.Click
        PSTimX.Top = PSTimNP.Top
        PSTimT.Visible = False
    End Sub

End Class
