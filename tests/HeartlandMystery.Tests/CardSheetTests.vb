''' <summary>
''' Checks the card sheet panel for a one-person game. Dealt cards show in blue and are checked.
''' Closing the sheet is refused until the game starts, and after that it can be reopened and closed
''' again. Clicking a card name stars only that name among its kind.
''' </summary>
Public Class CardSheetTests
    Private Shared Function CardSheet(f As frmMain) As Control
        Return Ctl(f, "pnlCardSheet")
    End Function

    <Fact>
    Sub OnePersonSeesTheSheetStartsTheBoardAndCanViewAndCloseIt()
        Dim f = Open()
        Setup(f, {"Lou"})
        Dim sheet = CardSheet(f)
        For Each card As DataRow In Table(f, "tblC").Rows
            ' Single fails if a card has no label, or more than one, whose name starts with
            ' "lblCardSheet" plus its Type and whose text is its name.
            Dim label = sheet.Controls.Cast(Of Control).Single(Function(c) c.Name.StartsWith("lblCardSheet" & CStr(card("Type"))) AndAlso c.Text = CStr(card("CardName")))
            Dim dealt = CStr(card("PlayerNumber")) = "1"
            Assert.Equal(If(dealt, Color.Blue, Color.Black), label.ForeColor)
            Assert.Equal(dealt, CType(sheet.Controls("chkCardSheet" & CStr(card("CardID"))), CheckBox).Checked)
        Next
        Click(sheet.Controls("lblCardSheetClose"))
        ' Before lblOnePlayerGameStart is clicked, the close label leaves the sheet open.
        Assert.True(sheet.Visible)

        Click(Ctl(f, "lblOnePlayerGameStart"))
        Assert.False(sheet.Visible)
        Assert.NotNull(Square(f, 1, 1))
        Assert.StartsWith("PLou Card Sheet", sheet.Controls("lblCardSheetTitle").Text)
        Click(Ctl(f, "lblViewCardSheet"))
        Assert.True(sheet.Visible)
        Assert.False(Ctl(f, "lblViewCardSheet").Visible)
        Click(sheet.Controls("lblCardSheetClose"))
        Assert.False(sheet.Visible)
        Assert.True(Ctl(f, "lblViewCardSheet").Visible)
        f.Close()
    End Sub

    <Fact>
    Sub ClickingACardNameStarsItAndOnlyItAmongItsKind()
        Dim f = Board({"Amy"})
        Dim sheet = CardSheet(f)
        Dim h1 = sheet.Controls("lblCardSheetH1"), h2 = sheet.Controls("lblCardSheetH2"), p1 = sheet.Controls("lblCardSheetP1")
        Click(h1)
        Assert.Equal("Harley ***", h1.Text)
        ' A second click on a starred name keeps the stars rather than removing them.
        Click(h1)
        Assert.Equal("Harley ***", h1.Text)
        Click(h2)
        Assert.Equal("Harley", h1.Text)
        Assert.Equal("Paint ***", h2.Text)
        ' Stars are kept per kind, so starring a P card leaves the H card's star in place.
        Click(p1)
        Assert.Equal("Amy ***", p1.Text)
        Assert.Equal("Paint ***", h2.Text)
        f.Close()
    End Sub
End Class
