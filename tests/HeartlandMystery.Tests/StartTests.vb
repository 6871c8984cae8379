''' <summary>
''' Checks the intro screen's images and layout, then the per-character setup choices that appear
''' after New Game.
''' </summary>
Public Class StartTests
    <Fact>
    Sub IntroScreenShowsTitleCoverNewGameAndTextLaidOutToTheWindow()
        Dim f = Open()
        Dim title = CType(Ctl(f, "imgGameTitle"), PictureBox)
        Dim cover = CType(Ctl(f, "imgIntro"), PictureBox)
        Dim newGame = CType(Ctl(f, "imgNewGame"), PictureBox)
        Assert.Equal(New Size(1021, 87), title.Image.Size)
        Assert.Equal(New Size(600, 400), cover.Image.Size)
        Assert.Equal(New Size(277, 46), newGame.Image.Size)
        Assert.Contains("New Game", Ctl(f, "lblIntroMsg").Text)
        Assert.True(title.Visible And cover.Visible And newGame.Visible)
        ' The title is centred: its Left is half the spare width, rounded by CInt.
        Assert.Equal(CInt((f.Width - title.Width) / 2), title.Left)
        ' The New Game image lines up with the cover's top, and the message text with its left
        ' edge.
        Assert.Equal(cover.Top, newGame.Top)
        Assert.Equal(newGame.Left, Ctl(f, "lblIntroMsg").Left)
        f.Close()
    End Sub

    <Fact>
    Sub NewGameShowsTheSixCharactersAndPersonShowsANameBox()
        Dim f = Open()
        Click(Ctl(f, "imgNewGame"))
        Assert.False(Ctl(f, "imgIntro").Visible)
        For Each c In Characters
            Assert.True(Ctl(f, "imgCardP" & c).Visible, c)
            Assert.True(Ctl(f, "PS" & c & "NP").Visible And Ctl(f, "PS" & c & "C").Visible And Ctl(f, "PS" & c & "P").Visible, c)
            ' The X marker sits level with the C option for every character, so C is the starting
            ' choice.
            Assert.Equal(Ctl(f, "PS" & c & "C").Top, Ctl(f, "PS" & c & "X").Top)
            Assert.False(Ctl(f, "PS" & c & "T").Visible, c)
        Next
        Click(Ctl(f, "PSTimP"))
        Assert.True(Ctl(f, "PSTimT").Visible)
        ' Choosing P shows the name box and moves X beside P; choosing NP hides the box and moves
        ' X to NP.
        Assert.Equal(Ctl(f, "PSTimP").Top, Ctl(f, "PSTimX").Top)
        Click(Ctl(f, "PSTimNP"))
        Assert.False(Ctl(f, "PSTimT").Visible)
        Assert.Equal(Ctl(f, "PSTimNP").Top, Ctl(f, "PSTimX").Top)
        f.Close()
    End Sub
End Class
