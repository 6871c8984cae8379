<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imgGameTitle As System.Windows.Forms.PictureBox
    Friend WithEvents imgNewGame As System.Windows.Forms.PictureBox
    Friend WithEvents imgCardPAmy As System.Windows.Forms.PictureBox
    Friend WithEvents imgCardPGeorgie As System.Windows.Forms.PictureBox
    Friend WithEvents imgCardPJack As System.Windows.Forms.PictureBox
    Friend WithEvents imgCardPLou As System.Windows.Forms.PictureBox
    Friend WithEvents imgCardPTim As System.Windows.Forms.PictureBox
    Friend WithEvents imgCardPTy As System.Windows.Forms.PictureBox
    Friend WithEvents PSAmy1 As System.Windows.Forms.Label
    Friend WithEvents PSAmyP As System.Windows.Forms.Label
    Friend WithEvents PSAmyC As System.Windows.Forms.Label
    Friend WithEvents PSAmyT As System.Windows.Forms.TextBox
    Friend WithEvents PSGeorgieT As System.Windows.Forms.TextBox
    Friend WithEvents PSGeorgieC As System.Windows.Forms.Label
    Friend WithEvents PSGeorgieP As System.Windows.Forms.Label
    Friend WithEvents PSGeorgie1 As System.Windows.Forms.Label
    Friend WithEvents PSTimT As System.Windows.Forms.TextBox
    Friend WithEvents PSTimC As System.Windows.Forms.Label
    Friend WithEvents PSTimP As System.Windows.Forms.Label
    Friend WithEvents PSTim1 As System.Windows.Forms.Label
    Friend WithEvents PSLouT As System.Windows.Forms.TextBox
    Friend WithEvents PSLouC As System.Windows.Forms.Label
    Friend WithEvents PSLouP As System.Windows.Forms.Label
    Friend WithEvents PSLou1 As System.Windows.Forms.Label
    Friend WithEvents PSJackT As System.Windows.Forms.TextBox
    Friend WithEvents PSJackC As System.Windows.Forms.Label
    Friend WithEvents PSJackP As System.Windows.Forms.Label
    Friend WithEvents PSJack1 As System.Windows.Forms.Label
    Friend WithEvents PSTyT As System.Windows.Forms.TextBox
    Friend WithEvents PSTyC As System.Windows.Forms.Label
    Friend WithEvents PSTyP As System.Windows.Forms.Label
    Friend WithEvents PSTy1 As System.Windows.Forms.Label
    Friend WithEvents PSAmyX As System.Windows.Forms.Label
    Friend WithEvents PSGeorgieX As System.Windows.Forms.Label
    Friend WithEvents PSLouX As System.Windows.Forms.Label
    Friend WithEvents PSTimX As System.Windows.Forms.Label
    Friend WithEvents PSTyX As System.Windows.Forms.Label
    Friend WithEvents PSJackX As System.Windows.Forms.Label
    Friend WithEvents lblPSTop As System.Windows.Forms.Label
    Friend WithEvents imgPSContinue As System.Windows.Forms.PictureBox
    Friend WithEvents lblPSLine As System.Windows.Forms.Label
    Friend WithEvents PSAmyNP As System.Windows.Forms.Label
    Friend WithEvents PSGeorgieNP As System.Windows.Forms.Label
    Friend WithEvents PSLouNP As System.Windows.Forms.Label
    Friend WithEvents PSTimNP As System.Windows.Forms.Label
    Friend WithEvents PSTyNP As System.Windows.Forms.Label
    Friend WithEvents PSJackNP As System.Windows.Forms.Label
    Friend WithEvents lblPlayer1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer3 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer4 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer5 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer6 As System.Windows.Forms.Label
    Friend WithEvents lblPlayerCurrent As System.Windows.Forms.Label
    Friend WithEvents PawnAmy As System.Windows.Forms.PictureBox
    Friend WithEvents PawnGeorgie As System.Windows.Forms.PictureBox
    Friend WithEvents PawnJack As System.Windows.Forms.PictureBox
    Friend WithEvents PawnLou As System.Windows.Forms.PictureBox
    Friend WithEvents PawnTy As System.Windows.Forms.PictureBox
    Friend WithEvents btnDiceRoll As System.Windows.Forms.Label
    Friend WithEvents PawnTim As System.Windows.Forms.PictureBox
    Friend WithEvents Action1 As System.Windows.Forms.Label
    Friend WithEvents ActionGuess As System.Windows.Forms.Label
    Friend WithEvents ActionWarp As System.Windows.Forms.Label
    Friend WithEvents lblOnePlayerGameStart As System.Windows.Forms.Label
    Friend WithEvents CHJack As System.Windows.Forms.Label
    Friend WithEvents CHTim As System.Windows.Forms.Label
    Friend WithEvents CHGeorgie As System.Windows.Forms.Label
    Friend WithEvents CHLou As System.Windows.Forms.Label
    Friend WithEvents CHTy As System.Windows.Forms.Label
    Friend WithEvents CHAmy As System.Windows.Forms.Label
    Friend WithEvents CHPaint As System.Windows.Forms.Label
    Friend WithEvents CHHarley As System.Windows.Forms.Label
    Friend WithEvents CHPegasus As System.Windows.Forms.Label
    Friend WithEvents CHPhoenix As System.Windows.Forms.Label
    Friend WithEvents CHSpartan As System.Windows.Forms.Label
    Friend WithEvents CHSugarfoot As System.Windows.Forms.Label
    Friend WithEvents CHPersonX As System.Windows.Forms.Label
    Friend WithEvents CHHorseX As System.Windows.Forms.Label
    Friend WithEvents CHSelectYourOptions As System.Windows.Forms.Label
    Friend WithEvents CHLocationA As System.Windows.Forms.Label
    Friend WithEvents CHLocationB As System.Windows.Forms.Label
    Friend WithEvents CHHorse As System.Windows.Forms.Label
    Friend WithEvents CHPerson As System.Windows.Forms.Label
    Friend WithEvents lblContinue As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CHBarn As System.Windows.Forms.Label
    Friend WithEvents CHVet As System.Windows.Forms.Label
    Friend WithEvents CHMaggiesDiner As System.Windows.Forms.Label
    Friend WithEvents CHBriarRidge As System.Windows.Forms.Label
    Friend WithEvents CHLoft As System.Windows.Forms.Label
    Friend WithEvents CHLouPeters As System.Windows.Forms.Label
    Friend WithEvents CHRanchHouse As System.Windows.Forms.Label
    Friend WithEvents CHTrainingPen As System.Windows.Forms.Label
    Friend WithEvents CHChickenCoop As System.Windows.Forms.Label
    Friend WithEvents CHLocationX As System.Windows.Forms.Label
    Friend WithEvents lblComputerMove As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CG5 As System.Windows.Forms.Label
    Friend WithEvents CG4 As System.Windows.Forms.Label
    Friend WithEvents CG3 As System.Windows.Forms.Label
    Friend WithEvents CG2 As System.Windows.Forms.Label
    Friend WithEvents CG1 As System.Windows.Forms.Label
    Friend WithEvents CGC As System.Windows.Forms.Label
    Friend WithEvents lblPlayer6Debug As System.Windows.Forms.Label
    Friend WithEvents lblPlayer5Debug As System.Windows.Forms.Label
    Friend WithEvents lblPlayer4Debug As System.Windows.Forms.Label
    Friend WithEvents lblPlayer3Debug As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2Debug As System.Windows.Forms.Label
    Friend WithEvents lblPlayer1Debug As System.Windows.Forms.Label
    Friend WithEvents lblPersonShowCard As System.Windows.Forms.Label
    Friend WithEvents ShowCard3 As System.Windows.Forms.Label
    Friend WithEvents ShowCard2 As System.Windows.Forms.Label
    Friend WithEvents ShowCard1 As System.Windows.Forms.Label
    Friend WithEvents picDice As System.Windows.Forms.PictureBox
    Friend WithEvents ActionRoll As System.Windows.Forms.Label
    Friend WithEvents imgIntro As System.Windows.Forms.PictureBox
    Friend WithEvents lblIntroMsg As System.Windows.Forms.Label
    Friend WithEvents lblFinalGuessBackground As System.Windows.Forms.Label
    Friend WithEvents FinalPerson As System.Windows.Forms.PictureBox
    Friend WithEvents FinalHorse As System.Windows.Forms.PictureBox
    Friend WithEvents FinalLocation As System.Windows.Forms.PictureBox
    Friend WithEvents lblFinalGuessMessage As System.Windows.Forms.Label
    Friend WithEvents lblViewCardSheet As System.Windows.Forms.Label

End Class
