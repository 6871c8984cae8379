Partial Public Class frmMain

#Region " Declarations "

    '=========================================================================================
    '///////////////////////////////////////////////////////////////////////////////////////
    '//////////////////////////////////// Declarations /////////////////////////////////////
    '///////////////////////////////////////////////////////////////////////////////////////
    '=========================================================================================
    Private Const CARD_TYPE_HORSE As String = "H"
    ''' <summary>
    ''' P is the same letter used in the imgCardP picture box names for the person cards.
    ''' </summary>
    Private Const CARD_TYPE_PERSON As String = "P"
    Private Const CARD_TYPE_LOCATION As String = "L"

    ''' <summary>
    ''' There are six player slots, matching lblPlayer1 to lblPlayer6 and the six pawns. Each slot
    ''' holds one of these three values.
    ''' </summary>
    Private Const PLAYER_TYPE_HUMAN As Integer = 1
    Private Const PLAYER_TYPE_COMPUTER As Integer = 2
    ''' <summary>
    ''' A slot with this value stays empty, so the values must stay distinct from the human and
    ''' computer ones.
    ''' </summary>
    Private Const PLAYER_TYPE_NOT_PLAYING As Integer = 3

    ''' <summary>
    ''' These nine names line up one for one with the nine CH location labels in the designer.
    ''' </summary>
    Private Const LOCATION_BRIAR_RIDGE As String = "Briar Ridge"
    Private Const LOCATION_THE_CHICKEN_COOP As String = "The Chicken Coop"
    Private Const LOCATION_LOU_AND_PETERS_HOUSE As String = "Lou and Peter's House"
    Private Const LOCATION_MAGGIES_DINER As String = "Maggie's Diner"
    Private Const LOCATION_THE_BARN As String = "The Barn"
    Private Const LOCATION_THE_VET As String = "The Vet"
    Private Const LOCATION_THE_TRAINING_PEN As String = "The Training Pen"
    Private Const LOCATION_THE_LOFT As String = "The Loft"
    Private Const LOCATION_HEARTLAND_RANCH_HOUSE As String = "Heartland Ranch House"
    ''' <summary>
    ''' Game Board and Middle Island have no CH label, unlike the nine names above.
    ''' </summary>
    Private Const LOCATION_GAME_BOARD As String = "Game Board"
    Private Const LOCATION_MIDDLE_ISLAND As String = "Middle Island"

    '-----------
    'Table to store everything we know about our card
    Private tblC As DataTable
    'Table to store what we know about each player
    Private tblP As DataTable
    'Table to store what is guessed
    Private tblGuesses As DataTable

    'Store what current player is doing
    Private intCurrentPlayer As Integer

    'Store the guesses until the current player's turn comes back around
    Private strGuessPerson As String
    ''' <summary>
    ''' Person, horse and location together make up one guess. All three are held until the guessing
    ''' player's turn comes back.
    ''' </summary>
    Private strGuessHorse As String
    Private strGuessLocation As String

    'This is a copy of the board with things like the card locations set into this table.
    'It is a working value that gets added back into the table in the game.
    'This is need so the piece can be rectangular instead of square although all top/left/
    'width/height math stuff is done off of the square boad.
    '  Far outside is X=0 and Y=0, Heartland Ranch is at 46, 341.
    'This array is zoomed in larger.
    '  Far outside is X=0 and Y=0, Heartland Ranch is at 189, 753.
    'Values are -1=Huge for Location and not an actual player point
    '           0=White for floor path and not an actual player point
    '           1=Black for walls clearly not on the path
    '           2=Purple for white tile doors
    '           3=Blue for grey tile doors
    '           16=Red for board doors
    '           32=Outside doors and that only explected area where you can walk outside of the map are.
    '           48=Dotted line out side of area
    '          >999=Actual player or card
    Private BoardData(25, 25) As Integer

    'This tells if the player is moving is this turn.  Only real players can do this, not AI.
    Private blnPlayerIsMoving As Boolean

    'This tells if we are going back into the GamePlace_Click routine from AI instead of the normal Sub.
    Private blnGamePlaceClickCalledFromAI As Boolean

    'This checks if final guess made.
    Private blnFinalGuess As Boolean

    'Warp Target is to tell the GamePlace_Click routine how it got called from a Warp.
    Private strWarpTarget As String

    'Use this to track is the computer is moving.
    'This allows you to use it as a subroutine called in two areas.
    'One area just moves around and the other to get you into a location and guess.
    Private intComputerMovesLeft As Integer
    Private intComputerMovePhase As Integer
    'Defines moving person out of location in X and Y.
    ' This is okay as computer or human player.  I just move them out by hand and press the
    ' continue button to have them work on their next turn.
    'This is only used when you guess a location and your person gets moved out.
    Private intMoveOutOfLocationX As Integer
    ''' <summary>
    ''' This is read together with the X value above as one exit point from a location.
    ''' </summary>
    Private intMoveOutOfLocationY As Integer

    'Track shown card if it is you guess, someone guesses, or if you guess a location that is your card.
    'You also can guess a location that is already in your yellow card spot, just click on it.
    Private strShowCardName As String

    'Track player dice roll to decide how many moves they have
    Private intPlayerDiceRoll As Integer

    'Add this for warp for players and AI.
    'Currently players with a warp ability also get a guess move with warp that is free.
    'This is not a full turn.
    'This flag must be set to detect warp and a guess from the normal game play.
    Private blnPlayerWarpGuessFlag As Boolean

    'for half screen monitors
    Private blnSmallerScreen As Boolean
#End Region

    ''' <summary>
    ''' InitializeComponent creates every designer control, so any code that touches a control must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
