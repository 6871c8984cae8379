' Moves the current player's pawn to the pending warp destination, and maps location names to
' place strings. The warp handler records the new location and board cell in the player's row of
' tblP, then animates the pawn. It stores the destination in strGuessLocation and clears
' strWarpTarget. When blnPlayerWarpGuessFlag is set, it reveals the guess action.
Option Explicit On


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ActionWarp_Click(sender As Object, e As EventArgs) Handles ActionWarp.Click

        ' Only the first matching row is used, so exactly one row per player number is expected.
        Dim aryPlayer As DataRow() = tblP.Select("PlayerNumber = " & intCurrentPlayer)

        Dim i As Integer, j As Integer
        GetFreeSpaceAtLocation(strWarpTarget, i, j)

        CHLocationB.Text = strWarpTarget
        aryPlayer(0).Item("Location") = strWarpTarget
        aryPlayer(0).Item("X") = i
        aryPlayer(0).Item("Y") = j

        ' Board cells are found by name, for example i=2, j=5 looks up "BOARD_X2_Y5".
        Dim intLeft As Integer = Me.Controls("BOARD_X" & i & "_Y" & j).Left
        Dim intTop As Integer = Me.Controls("BOARD_X" & i & "_Y" & j).Top
        Dim pbPawn As PictureBox = Me.Controls.Item("Pawn" & aryPlayer(0).Item("CardName"))
        ' The 3-pixel offset places the pawn slightly inside the cell's top-left corner.
        MovePawn(pbPawn, intLeft + 3, intTop + 3, 100)

        strGuessLocation = strWarpTarget
        ActionWarp.Visible = False
        strWarpTarget = ""

        ' Resetting the flag makes the guess reveal happen once per warp.
        If blnPlayerWarpGuessFlag = True Then
            ActionGuess.Visible = True
            blnPlayerWarpGuessFlag = False
        End If

    End Sub

#Region "Global Utils"

    Public Function ConvertLocationNameToPlaceString(ByVal strLocationName As String) As String
        Dim strPlaceString As String = ""
        ' Names not matched by any case return an empty string.
        Select Case strLocationName
            Case LOCATION_BRIAR_RIDGE
                strPlaceString = "place_briar_ridge"
            Case LOCATION_HEARTLAND_RANCH_HOUSE
                strPlaceString = "place_heartland_ranch_house"
            Case LOCATION_LOU_AND_PETERS_HOUSE
                strPlaceString = "place_lou_peters_house"
            Case LOCATION_MAGGIES_DINER
                strPlaceString = "place_maggies_diner"
            Case LOCATION_THE_BARN
                strPlaceString = "place_the_barn"
            Case LOCATION_THE_CHICKEN_COOP
                strPlaceString = "place_chicken_coop"
            Case LOCATION_THE_LOFT
                strPlaceString = "place_the_loft"
            Case LOCATION_THE_TRAINING_PEN
                strPlaceString = "place_training_pen"
            Case LOCATION_THE_VET
                strPlaceString = "place_the_vet"
            Case LOCATION_MIDDLE_ISLAND
                strPlaceString = "place_middle"
        End Select

        Return strPlaceString
    End Function

#End Region

End Class
