''' <summary>
''' Checks the card deck on its own, without the game window, comparing images by the colour Colour
''' samples at one pixel. A back must change under another style and come back with the first; ranks
''' are named per card number, and numbers 0 and 53 give Nothing.
''' </summary>
Public Class CardsTests

    <Fact>
    Public Sub DeckGivesFacesBacksAndValues()
        Dim deck As New Cards.ClsCards
        Assert.Equal(&HFFFFFFFF, Colour(deck.SetCardImage(52)))
        ' Kept so the back can be shown to return with the first style.
        Dim castle As Integer = Colour(deck.SetCardBack())
        deck.SetCardStyle(Cards.ClsCards.CardStyle.Weave)
        Assert.NotEqual(castle, Colour(deck.SetCardBack()))
        deck.SetCardStyle(Cards.ClsCards.CardStyle.Style31CardGame)
        Assert.Equal(castle, Colour(deck.SetCardBack()))
        Assert.Equal("QUEEN", deck.GetCardValue(12))
        deck.Dispose()
    End Sub

    <Theory>
    <InlineData(1, "ACE")>
    <InlineData(24, "JACK")>
    <InlineData(38, "QUEEN")>
    <InlineData(52, "KING")>
    <InlineData(10, "10")>
    <InlineData(0, Nothing)>
    <InlineData(53, Nothing)>
    Public Sub GetCardValueNamesEachRank(ByVal card As Integer, ByVal value As String)
        Assert.Equal(value, New Cards.ClsCards().GetCardValue(card))
    End Sub

    <Fact>
    Public Sub ImagesOutsideTheDeckAreNothing()
        Dim deck As New Cards.ClsCards
        Assert.Null(deck.SetCardImage(0))
        Assert.Null(deck.SetCardImage(53))
        deck.SetCardStyle(Cards.ClsCards.CardStyle.French)
        Assert.Null(deck.SetCardBack())
    End Sub

End Class
