<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the game as main does, behind the intro: sounds on, no style picked, the sounds loaded
''' and the main window shown.
''' </summary>
Public Class GameFixture
    ''' <summary>
    ''' Runs once for the class, and every test shares fMain and the globals set here, which is why
    ''' parallel runs are turned off.
    ''' </summary>
    Public Sub New()
        SoundUse = True
        StyleCard = Cards.ClsCards.CardStyle.French
        LoadSounds()
        ' Showing the window runs frmMain_Load, so the icon timer starts, Get Card and Stop are
        ' hidden and the score reads 0 / 0.
        fMain.Show()
    End Sub
End Class

Public Class GameTests
    Implements IClassFixture(Of GameFixture)

    ''' <summary>
    ''' The pixel value Colour is expected to give for a face-up card image.
    ''' </summary>
    Const White As Integer = &HFFFFFFFF

    ''' <summary>
    ''' Find with True searches nested containers too, and a name with no control throws an index
    ''' error.
    ''' </summary>
    Private Shared Function Slot(ByVal name As String) As Image
        Return CType(fMain.Controls.Find(name, True)(0), PictureBox).Image
    End Function

    Private Shared Function Member(ByVal name As String) As Reflection.FieldInfo
        Return GetType(frmMain).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    End Function

    ''' <summary>
    ''' Deals, from a score of nothing, until the computer's hand is not an exact 31, so the
    ''' player has a turn.
    ''' </summary>
    Private Shared Sub Deal()
        ' Resetting before each New keeps the score at 0 / 1 however many deals are retried.
        ' NewGame hides LblWinLoose, and only an exact computer 31 shows it again.
        Do
            fMain.MnuResetScore.PerformClick()
            fMain.LcmdNew.PerformClick()
        Loop While fMain.LblWinLoose.Visible
    End Sub

    ''' <summary>Marks every card dealt this round but the given ones.</summary>
    Private Shared Function MaskAllBut(ByVal ParamArray free() As Integer) As Boolean()
        ' GetValue returns the form's own array, so these writes limit the next draw. Index i
        ' holds card i + 1, so MaskAllBut(7) leaves only index 6 open.
        Dim mask As Boolean() = Member("MaskCard").GetValue(fMain)
        For i As Integer = 0 To 51
            mask(i) = Array.IndexOf(free, i + 1) < 0
        Next
        Return mask
    End Function

    ''' <summary>Runs the computer's deal from the given cards alone.</summary>
    Private Shared Sub DealComputerFrom(ByVal ParamArray free() As Integer)
        MaskAllBut(free)
        ' SetComputerCards starts at slot 1 and pairs list entry imgIndex - 1 with slot imgIndex,
        ' so the earlier deal's faces must be cleared first.
        fMain.ImgLstComputerCards.Images.Clear()
        ' The draw repeats until it finds an open card, so callers must leave enough free cards
        ' for the deal to end.
        GetType(frmMain).GetMethod("SetComputerCards", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fMain, Nothing)
    End Sub

    <Fact>
    Public Sub StartUpLoadsEverySound()
        Assert.True(LoadSounds())
        ' PlaySound looks each name up in a dictionary, so a name that was never loaded throws.
        For Each name As String In New String() {"Loose", "Win", "Equal", "NewGame", "EndGame", "GetCard", "About"}
            Sounds.PlaySound(name)
        Next
    End Sub

    <Fact>
    Public Sub NewDealDealsTheComputerFaceDown()
        Deal()
        Dim count As Integer = fMain.ImgLstComputerCards.Images.Count
        ' Three cards total at most 30, so the deal never stops before a fourth draw, and twelve
        ' is the slot limit.
        Assert.InRange(count, 2, 12)
        For i As Integer = 1 To count
            Assert.Equal(Colour(theDeck.SetCardBack()), Colour(Slot("ImgComputer" & i)))
        Next
        If count < 12 Then Assert.Null(Slot("ImgComputer" & (count + 1)))
        Assert.False(fMain.LblSynComputer.Visible)
        Assert.True(fMain.LCmdGetCard.Visible And fMain.LCmdStop.Visible)
    End Sub

    <Fact>
    Public Sub TakeCardShowsItFaceUpWithTheTotal()
        Deal()
        fMain.LCmdGetCard.PerformClick()
        Assert.Equal(White, Colour(Slot("ImgPlayer1")))
        ' NewGame zeroed the total, so it equals this one card: 1 for an ace up to 10.
        Assert.InRange(CInt(fMain.LblSynPlayer.Text), 1, 10)
        Assert.Null(Slot("ImgPlayer2"))
        ' Reaching 31 or more ends the turn.
        Do While fMain.LCmdGetCard.Visible And CInt(fMain.LblSynPlayer.Text) < 31
            fMain.LCmdGetCard.PerformClick()
        Loop
        Assert.False(fMain.LCmdGetCard.Visible Or fMain.LCmdStop.Visible)
        Assert.True(fMain.LblWinLoose.Visible)
    End Sub

    <Fact>
    Public Sub StopRevealsTheComputerAndScoresTheRound()
        Deal()
        fMain.LCmdGetCard.PerformClick()
        fMain.LCmdStop.PerformClick()
        ' The computer always holds more than 21, so one card loses.
        Assert.Equal(White, Colour(Slot("ImgComputer1")))
        Assert.True(fMain.LblSynComputer.Visible)
        Assert.Equal("Έχασες!", fMain.LblWinLoose.Text)
        ' Deal reset the score before its last New, which counted one game, and a loss adds no
        ' win.
        Assert.Equal("0 / 1", fMain.LblScore.Text)
        Assert.False(fMain.LCmdGetCard.Visible Or fMain.LCmdStop.Visible)

        ' Take card and Stop clicked while the cards turn over do nothing: 31 wins once.
        Deal()
        Member("intPontoiPlayer").SetValue(fMain, 31)
        ' BeginInvoke only queues these clicks. The direct Stop reaches PauseApplication, whose
        ' DoEvents runs them while TimerRuns is set, so both return at once. Without that guard,
        ' Get Card would fill ImgPlayer1 and the round would be scored twice.
        fMain.BeginInvoke(New MethodInvoker(AddressOf fMain.LCmdGetCard.PerformClick))
        fMain.BeginInvoke(New MethodInvoker(AddressOf fMain.LCmdStop.PerformClick))
        fMain.LCmdStop.PerformClick()
        Assert.Equal("Κέρδισες!", fMain.LblWinLoose.Text)
        Assert.Equal("1 / 1", fMain.LblScore.Text)
        Assert.Null(Slot("ImgPlayer1"))
        Assert.Equal(White, Colour(Slot("ImgComputer1")))
        Assert.False(fMain.LCmdGetCard.Visible Or fMain.LCmdStop.Visible)
    End Sub

    <Fact>
    Public Sub OptionsShowAndSetTheTieRule()
        ActionIfEqual = ActionIfEqualEnum.InEqualWinsNoOne
        Dim f As New frmOptions
        f.Show()
        Assert.True(f.RdWinsNoOne.Checked)
        f.RdWinsPlayer.PerformClick()
        Assert.Equal(ActionIfEqualEnum.InEqualWinsPlayer, ActionIfEqual)
        f.LbtnClose.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub StyleDialogPickAndDoubleClickSetTheBack()
        StyleCard = Cards.ClsCards.CardStyle.French
        Deal()
        Dim f As New frmSelectStyleCard
        f.Show()
        Dim backs As New List(Of Integer)
        For i As Integer = 1 To 8
            backs.Add(Colour(CType(f.Controls.Find("ImgStyle" & i, True)(0), PictureBox).Image))
            Assert.False(CType(f.Controls.Find("optStyle" & i, True)(0), RadioButton).Checked)
        Next
        Assert.Equal(8, backs.Distinct().Count())

        f.optStyle3.Checked = True
        f.CmdOK.PerformClick()
        Assert.Equal(Cards.ClsCards.CardStyle.AppleGreenStyle, StyleCard)
        ' backs(2) is the third preview. OK is expected to redraw the backs already dealt, not
        ' only later ones.
        Assert.Equal(backs(2), Colour(Slot("ImgComputer1")))

        f = New frmSelectStyleCard
        f.Show()
        Assert.True(f.optStyle3.Checked)
        ' Raise calls the protected OnDoubleClick, which raises DoubleClick as a real double click
        ' would, and no OK follows.
        Raise(f.ImgStyle5, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(Cards.ClsCards.CardStyle.GreenBottleStyle, StyleCard)
        Assert.Equal(backs(4), Colour(Slot("ImgComputer1")))

        f = New frmSelectStyleCard
        f.Show()
        f.optStyle1.Checked = True
        f.CmdCancel.PerformClick()
        Assert.Equal(Cards.ClsCards.CardStyle.GreenBottleStyle, StyleCard)

        Deal()
        Assert.Equal(backs(4), Colour(Slot("ImgComputer1")))
    End Sub

    <Fact>
    Public Sub SoundsMenuTogglesSoundsAndCheck()
        fMain.MnuSounds.PerformClick()
        ' The fixture turned sounds on and the menu is expected to start checked. One click clears
        ' both, and the second click restores them.
        Assert.False(SoundUse Or fMain.MnuSounds.Checked)
        fMain.MnuSounds.PerformClick()
        Assert.True(SoundUse And fMain.MnuSounds.Checked)
    End Sub

    <Fact>
    Public Sub ResetScoreClearsScoreAndTable()
        Deal()
        fMain.LCmdGetCard.PerformClick()
        fMain.LCmdStop.PerformClick()
        fMain.MnuResetScore.PerformClick()
        Assert.Equal("0 / 0", fMain.LblScore.Text)
        Assert.Null(Slot("ImgComputer1"))
        Assert.Null(Slot("ImgPlayer1"))
        Assert.Equal("", fMain.LblWinLoose.Text)
    End Sub

    <Fact>
    Public Sub IntroEscEndsAnyOtherKeyOrClickGoesOn()
        EscapedIntro = False
        Dim f As New frmIntro
        f.Show()
        ' OnKeyDown raises KeyDown, which runs frmIntro_KeyDown, and a form opened with Show is
        ' disposed when it closes.
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Return))
        Assert.True(f.IsDisposed)
        Assert.False(EscapedIntro)

        f = New frmIntro
        f.Show()
        Raise(f.LblTitle, "OnClick", EventArgs.Empty)
        Assert.True(f.IsDisposed)
        Assert.False(EscapedIntro)

        f = New frmIntro
        f.Show()
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.True(f.IsDisposed)
        Assert.True(EscapedIntro)
        EscapedIntro = False
    End Sub

    <Fact>
    Public Sub IconTimerCyclesTheIcons()
        ' Each tick loads the next file as a new Icon; a file that fails to load keeps the old one.
        Dim icons As New List(Of Icon)
        Dim indexes As New List(Of Integer)
        ' The icon timer ticks every 1000 ms, so 5.5 s of pumped messages allows about five ticks.
        Dim until As Date = Now.AddSeconds(5.5)
        Do While Now < until
            Application.DoEvents()
            If Not icons.Contains(fMain.Icon) Then icons.Add(fMain.Icon)
            Dim index As Integer = Member("IconIndex").GetValue(fMain)
            If Not indexes.Contains(index) Then indexes.Add(index)
        Loop
        ' Five icons are the starting one plus at least four loaded ones, and IconIndex cycles
        ' from 0 to 3, which gives four values.
        Assert.True(icons.Count >= 5)
        Assert.Equal(4, indexes.Count)
        ' The icon on the window is still usable.
        Assert.NotNull(fMain.Icon.ToBitmap())
    End Sub

    ''' <summary>
    ''' The result of Stop on given totals: a bust or lower loses, 31 or higher wins, a tie follows
    ''' the option; a tie is taken off the games.
    ''' </summary>
    <Theory>
    <InlineData(32, 25, ActionIfEqualEnum.InEqualWinsPlayer, "Έχασες!", "0 / 1")>
    <InlineData(20, 25, ActionIfEqualEnum.InEqualWinsPlayer, "Έχασες!", "0 / 1")>
    <InlineData(28, 25, ActionIfEqualEnum.InEqualWinsComputer, "Κέρδισες!", "1 / 1")>
    <InlineData(31, 30, ActionIfEqualEnum.InEqualWinsComputer, "Κέρδισες!", "1 / 1")>
    <InlineData(25, 25, ActionIfEqualEnum.InEqualWinsComputer, "Έχασες!", "0 / 1")>
    <InlineData(25, 25, ActionIfEqualEnum.InEqualWinsPlayer, "Κέρδισες!", "1 / 1")>
    <InlineData(25, 25, ActionIfEqualEnum.InEqualWinsNoOne, "Ισοβαθμία!", "0 / 0")>
    Public Sub StopDecidesTheWinnerAndScore(ByVal player As Integer, ByVal computer As Integer, ByVal tie As Object, ByVal result As String, ByVal score As String)
        ' The totals are forced after Deal, so StopPlayer judges these numbers and not the dealt
        ' cards. For 25 against 25 with InEqualWinsNoOne, WinsNoOne takes the game back off, so 0
        ' / 1 becomes 0 / 0.
        Deal()
        ActionIfEqual = tie
        Member("intPontoiPlayer").SetValue(fMain, player)
        Member("intPontoiComputer").SetValue(fMain, computer)
        fMain.LCmdStop.PerformClick()
        Assert.Equal(result, fMain.LblWinLoose.Text)
        Assert.Equal(score, fMain.LblScore.Text)
        ' Face image 1 is shown on a loss, and image 0 on a win or a tie.
        Assert.Equal(Colour(fMain.ImgLstFaces.Images(If(result = "Έχασες!", 1, 0))), Colour(fMain.imgFace.Image))
        ActionIfEqual = ActionIfEqualEnum.InEqualWinsComputer
    End Sub

    <Fact>
    Public Sub ComputerExact31OnTheDealIsALoss()
        Do
            ' The deal is random, so New is pressed until one deal happens to reach exactly 31.
            fMain.LcmdNew.PerformClick()
        Loop Until fMain.LblWinLoose.Visible
        Assert.Equal("31", fMain.LblSynComputer.Text)
        Assert.Equal("Έχασες!", fMain.LblWinLoose.Text)
        Assert.Equal(White, Colour(Slot("ImgComputer1")))
        Assert.False(fMain.LCmdGetCard.Visible Or fMain.LCmdStop.Visible)
    End Sub

    <Fact>
    Public Sub ComputerDealStopsBelow32AndAt12Cards()
        Deal()
        Dim count As Integer = fMain.ImgLstComputerCards.Images.Count
        ' The card that would pass 31 is taken back, so more than 21 stays.
        Assert.InRange(CInt(fMain.LblSynComputer.Text), 22, 30)
        Assert.Null(Slot("ImgComputer" & (count + 1)))

        ' Aces, twos, threes and one four: any twelve stay under 31.
        DealComputerFrom(1, 14, 27, 40, 2, 15, 28, 41, 3, 16, 29, 42, 4)
        ' The thirteen open cards total 28, so any twelve of them total 24 to 27. None reaches 31,
        ' and the deal ends at twelve cards.
        Assert.Equal(12, fMain.ImgLstComputerCards.Images.Count)
    End Sub

    <Fact>
    Public Sub AceCountsOneAndFacesTenInTheDeal()
        Deal()
        ' Ace, jack, queen and king make exactly 31.
        DealComputerFrom(1, 11, 12, 13)
        ' Any three of these cards total at most 21, so the deal stops on the fourth card whatever
        ' the order.
        Assert.Equal("31", fMain.LblSynComputer.Text)
        Assert.Equal("Έχασες!", fMain.LblWinLoose.Text)
    End Sub

    <Fact>
    Public Sub NoCardIsDealtTwiceInARound()
        Deal()
        Dim mask As Boolean() = MaskAllBut(7)
        fMain.LCmdGetCard.PerformClick()
        Assert.Equal("7", fMain.LblSynPlayer.Text)
        ' Only card 7 was open and mask is the form's own array, so the draw took card 7 and
        ' marked it dealt.
        Assert.True(mask(6))
    End Sub

End Class
