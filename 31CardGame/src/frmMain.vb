' Runs a 31 card game between the computer and the player on one form. NewGame clears the shared
' MaskCard table of dealt cards, then SetComputerCards deals the computer's hidden hand. The
' player then draws with LCmdGetCard_Click until StopPlayer reveals the computer's faces and
' settles the winner. PauseApplication spins on TimerCards and sets TimerRuns; New, Take card and
' Stop return early while it is set, so a deal cannot be restarted or interleaved mid-animation.
' The score label shows player wins over rounds counted.
Option Explicit On
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Const CardNormalHeight As Integer = 100
    Const CardNormalWidth As Integer = 80
    Const MaxCards As Integer = 52
    Const MaxImages As Integer = 12
    ''' <summary>
    ''' Card numbers run 1 to 52 and map to MaskCard indexes 0 to 51 as number minus one.
    ''' </summary>
    Const CardsUbound As Integer = MaxCards - 1
    ''' <summary>
    ''' True for every card already dealt to either hand this round, so both draw loops skip it.
    ''' </summary>
    Dim MaskCard(CardsUbound) As Boolean
    Dim intCard As Integer
    Dim intPontoiComputer As Integer
    ''' <summary>
    ''' Player's running total; kept as Object, so the additions and comparisons on it are late
    ''' bound.
    ''' </summary>
    Dim intPontoiPlayer As Object
    ''' <summary>
    ''' Next computer picture slot, 1 to 12; imgIndex2 below is the same for the player.
    ''' </summary>
    Dim imgIndex As Integer
    Dim imgIndex2 As Integer
    Dim IconIndex As Integer = 0
    Dim iconForm As System.Drawing.Icon
    ''' <summary>
    ''' HitsPlayer counts player wins and nbrSynolo counts rounds, shown by UpdateScore as wins /
    ''' rounds.
    ''' </summary>
    Dim HitsPlayer As Integer
    Dim nbrSynolo As Object
    ''' <summary>
    ''' Set only while PauseApplication waits; cleared by TimerCards_Tick.
    ''' </summary>
    Dim TimerRuns As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbout.Click
        On Error Resume Next
        Dim frmAbout As New frmAbout
        frmAbout.ShowDialog()
        frmAbout.Dispose()
    End Sub

    Private Sub MnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuNew.Click
        NewGame()
    End Sub

    Private Sub MnuStyleCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStyleCard.Click
        Dim frmSelectStyleCard As New frmSelectStyleCard
        frmSelectStyleCard.ShowDialog()
        frmSelectStyleCard.Dispose()
    End Sub

    Private Sub MnuSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSounds.Click
        ' Flag and menu check are both flipped, so they stay in step only if they start in step.
        SoundUse = Not SoundUse
        MnuSounds.Checked = Not MnuSounds.Checked
    End Sub

    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        'exit
        Me.Close()
        End
    End Sub

    Private Sub TimerIconForm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerIconForm.Tick
        On Error Resume Next
        ' Loads 0.ico to 3.ico in turn from the current directory, once per 1000 ms tick. If a
        ' file is missing, On Error Resume Next leaves the icon unchanged. The icon replaced is
        ' released.
        Dim oldIcon As System.Drawing.Icon = iconForm
        iconForm = New System.Drawing.Icon(IconIndex & ".ico")
        Me.Icon = iconForm
        ' Cycles the index 0, 1, 2, 3, 0 so the four icons repeat.
        If IconIndex < 3 Then
            IconIndex += 1
        Else
            IconIndex = 0
        End If
        If Not oldIcon Is Nothing And Not oldIcon Is iconForm Then oldIcon.Dispose()
    End Sub

    Private Sub ClearMaskTable()
        Dim a As Integer
        For a = 0 To CardsUbound
            MaskCard(a) = False
        Next
    End Sub

    Private Sub ClearImages()
        Dim a As Integer
        For a = 1 To MaxImages
            ' Passing Nothing blanks all 12 slots of both hands.
            PutImageInComputer(a, Nothing)
            PutImageInPlayer(a, Nothing)
        Next
    End Sub

    Private Sub NewGame()
        'enarksi
        If TimerRuns = True Then Exit Sub
        Try
            ClearMaskTable()
            ClearImages()
            ' Emptied so each hidden face image again sits at list index slot minus one.
            Me.ImgLstComputerCards.Images.Clear()
            Me.LblSynComputer.Text = ""
            Me.LblSynPlayer.Text = ""
            Me.LblWinLoose.Visible = False
            WhoWins = 0
            UpdateScore()
            ' Counted before dealing; WinsNoOne takes a tie back off this count.
            nbrSynolo += 1
            SetComputerCards()

            ' If the computer reached exactly 31 while dealing, the round is already lost and the
            ' player gets no buttons.
            If WhoWins <> WhoWon.Computer Then
                Me.LCmdStop.Visible = True
                Me.LCmdGetCard.Visible = True
                Me.imgFace.Image = ImgLstFaces.Images(0)
                imgIndex2 = 1
                intPontoiPlayer = 0
                If SoundUse = True Then Sounds.PlaySound("NewGame")
            Else
                Me.LCmdStop.Visible = False
                Me.LCmdGetCard.Visible = False
                If SoundUse = True Then Sounds.PlaySound("Loose")
            End If
        Catch
            MsgBox(CStr(Err.Number) & "-" & Err.Description, MsgBoxStyle.Critical, "Σφάλμα")
            Err.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Draws until the total is exactly 31, a card would push it past 31, or 12 slots are used. An
    ''' overshooting card is put back: unmasked, removed from the list and blanked. Example: total
    ''' 25, a KING adds 10 to give 35, so the KING is undone, the total stays 25 and dealing stops.
    ''' </summary>
    Private Sub SetComputerCards()
        Dim bl As Boolean
        imgIndex = 1
        bl = False
        intPontoiComputer = 0
        Me.LblSynComputer.Visible = False
        Try
            Do While (bl = False)
                Do
                    ' Rnd is in [0,1), giving 1 to 52; redraws until an unmarked card comes up. At
                    ' most 24 cards are ever marked, so a free one always exists.
                    intCard = Int(Rnd() * MaxCards) + 1
                Loop While (MaskCard(intCard - 1) = True)
                MaskCard(intCard - 1) = True
                ' The face goes into the hidden list while the slot shows only the card back;
                ' ShowComputerCards copies the faces in later.
                ImgLstComputerCards.Images.Add(theDeck.SetCardImage(intCard))
                PutImageInComputer(imgIndex, theDeck.SetCardBack())
                intPontoiComputer += GetCardPontoi(intCard)
                If intPontoiComputer = 31 Then
                    bl = True
                    WhoWins = WhoWon.Computer
                ElseIf intPontoiComputer > 31 Then
                    MaskCard(intCard - 1) = False
                    ' The list now holds imgIndex images, so imgIndex - 1 is the card just added.
                    ImgLstComputerCards.Images.RemoveAt(imgIndex - 1)
                    PutImageInComputer(imgIndex, Nothing)
                    intPontoiComputer -= GetCardPontoi(intCard)
                    bl = True
                End If

                ' 100 ms per card animates the deal and sets TimerRuns for that time.
                PauseApplication(100)
                imgIndex += 1
                If imgIndex > MaxImages Then bl = True
            Loop
            Me.LblSynComputer.Text = CStr(intPontoiComputer)
            If WhoWins = WhoWon.Computer Then
                Me.imgFace.Image = ImgLstFaces.Images(1)
                ' ShowComputerCards already shows the lose message, so the next line repeats it.
                ShowComputerCards()
                ShowWinLoose("Loose")
            End If
        Catch
            MsgBox(CStr(Err.Number) & "-" & Err.Description, MsgBoxStyle.Critical, "Σφάλμα")
            Err.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' ACE counts 1, JACK, QUEEN and KING count 10, and any other value goes through Val, so "7"
    ''' gives 7 and text that is not a number gives 0.
    ''' </summary>
    Private Function GetCardPontoi(ByVal intCard As Integer) As Integer
        Select Case theDeck.GetCardValue(intCard)
            Case "ACE" : Return 1
            Case "JACK", "QUEEN", "KING" : Return 10
            Case Else : Return Val(theDeck.GetCardValue(intCard))
        End Select

    End Function

    Private Sub PutImageInComputer(ByVal imgindex As Integer, ByVal img As Image)
        ' Indexes outside 1 to 12 match no case and change nothing.
        Select Case imgindex
            Case 1 : Me.ImgComputer1.Image = img
            Case 2 : Me.ImgComputer2.Image = img
            Case 3 : Me.ImgComputer3.Image = img
            Case 4 : Me.ImgComputer4.Image = img
            Case 5 : Me.ImgComputer5.Image = img
            Case 6 : Me.ImgComputer6.Image = img
            Case 7 : Me.ImgComputer7.Image = img
            Case 8 : Me.ImgComputer8.Image = img
            Case 9 : Me.ImgComputer9.Image = img
            Case 10 : Me.ImgComputer10.Image = img
            Case 11 : Me.ImgComputer11.Image = img
            Case 12 : Me.ImgComputer12.Image = img
        End Select
    End Sub

    Private Sub PutImageInPlayer(ByVal imgindex As Integer, ByVal img As Image)
        Select Case imgindex
            Case 1 : Me.ImgPlayer1.Image = img
            Case 2 : Me.ImgPlayer2.Image = img
            Case 3 : Me.ImgPlayer3.Image = img
            Case 4 : Me.ImgPlayer4.Image = img
            Case 5 : Me.ImgPlayer5.Image = img
            Case 6 : Me.ImgPlayer6.Image = img
            Case 7 : Me.ImgPlayer7.Image = img
            Case 8 : Me.ImgPlayer8.Image = img
            Case 9 : Me.ImgPlayer9.Image = img
            Case 10 : Me.ImgPlayer10.Image = img
            Case 11 : Me.ImgPlayer11.Image = img
            Case 12 : Me.ImgPlayer12.Image = img
        End Select
    End Sub


    ''' <summary>
    ''' Copies each stored face into slots 1 to Count with a 100 ms pause each, then empties the
    ''' list, so a second call shows nothing new. It always shows the lose message; StopPlayer's
    ''' WinsPlayer or WinsNoOne then overwrites it.
    ''' </summary>
    Public Sub ShowComputerCards()
        On Error Resume Next
        Dim i As Integer

        With Me.ImgLstComputerCards.Images

            For i = 1 To .Count
                PutImageInComputer(i, .Item(i - 1))

                PauseApplication(100)
            Next
            .Clear()
        End With
        Me.LblSynComputer.Visible = True
        ShowWinLoose("Loose")

    End Sub

    Private Sub LcmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LcmdNew.Click
        NewGame()
    End Sub

    Private Sub LCmdGetCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LCmdGetCard.Click
        If TimerRuns = True Then Exit Sub

        Try
            Do
                ' Same rejection draw as SetComputerCards, sharing MaskCard so the two hands never
                ' hold the same card.
                intCard = Int(Rnd() * MaxCards) + 1
            Loop While (MaskCard(intCard - 1) = True)

            MaskCard(intCard - 1) = True
            PutImageInPlayer(imgIndex2, theDeck.SetCardImage(intCard))
            intPontoiPlayer += GetCardPontoi(intCard)
            Me.LblSynPlayer.Text = intPontoiPlayer
            If SoundUse = True Then Sounds.PlaySound("GetCard")
            ' Reaching or passing 31 ends the turn at once. Example: 28 plus a 5 gives 33, so
            ' StopPlayer gives the round to the computer.
            If intPontoiPlayer >= 31 Then
                StopPlayer()
            Else
                imgIndex2 += 1
                ' Twelve cards fill every slot, so the turn ends.
                If imgIndex2 > MaxImages Then StopPlayer()
            End If
        Catch
            MsgBox(CStr(Err.Number) & "-" & Err.Description, MsgBoxStyle.Critical, "Σφάλμα")
            Err.Clear()
        End Try

    End Sub


    Private Sub LCmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LCmdStop.Click
        StopPlayer()
    End Sub

    Private Sub StopPlayer()
        If TimerRuns = True Then Exit Sub

        Try
            Me.LblSynPlayer.Visible = True
            ShowComputerCards()

            ' Order matters: a bust or a lower total loses first, then exactly 31 or a higher
            ' total wins. Only equal totals reach the Select. Example: computer 27, player 27 goes
            ' to ActionIfEqual; player 33 against computer 20 goes to WinsComputer.
            If intPontoiPlayer > 31 Or intPontoiPlayer < intPontoiComputer Then
                WinsComputer()
            ElseIf intPontoiPlayer = 31 Or intPontoiPlayer > intPontoiComputer Then
                WinsPlayer()
            Else
                Select Case ActionIfEqual
                    Case ActionIfEqualEnum.InEqualWinsComputer : WinsComputer()
                    Case ActionIfEqualEnum.InEqualWinsPlayer : WinsPlayer()
                    Case ActionIfEqualEnum.InEqualWinsNoOne : WinsNoOne()

                End Select

            End If
            UpdateScore()
            ' Both buttons hidden, so further draws need a new game.
            Me.LCmdGetCard.Visible = False
            Me.LCmdStop.Visible = False
        Catch
            MsgBox(CStr(Err.Number) & "-" & Err.Description, MsgBoxStyle.Critical, "Σφάλμα")
            Err.Clear()
        End Try

    End Sub

    Private Sub WinsComputer()
        WhoWins = WhoWon.Computer
        Me.imgFace.Image = ImgLstFaces.Images(1)
        ShowWinLoose("Loose")
        If SoundUse = True Then Sounds.PlaySound("Loose")
    End Sub
    Private Sub WinsPlayer()
        WhoWins = WhoWon.Player
        Me.imgFace.Image = ImgLstFaces.Images(0)
        ShowWinLoose("Win")
        ' Only a player win adds to the numerator of the score.
        HitsPlayer += 1
        If SoundUse = True Then Sounds.PlaySound("Win")
    End Sub

    Private Sub WinsNoOne()
        WhoWins = WhoWon.NoOne
        Me.imgFace.Image = ImgLstFaces.Images(0)
        ShowWinLoose("Nothing")
        ' A tie is dropped from the round count, so the score stays wins over decided rounds,
        ' floored at zero.
        If nbrSynolo > 0 Then nbrSynolo -= 1
        If SoundUse = True Then Sounds.PlaySound("Equal")
    End Sub
    Private Sub ShowWinLoose(ByVal msg As String)
        With LblWinLoose
            ' Any other message keeps the old text and colour and only makes the label visible.
            Select Case msg
                Case "Win"
                    .Text = "Κέρδισες!"
                    .ForeColor = Color.Blue
                Case "Loose"
                    .Text = "Έχασες!"
                    .ForeColor = Color.Red
                Case "Nothing"
                    .Text = "Ισοβαθμία!"
                    .ForeColor = Color.Yellow
            End Select
            .Visible = True
        End With

    End Sub


    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts the icon cycle; the play buttons stay hidden until a new game is dealt.
        TimerIconForm.Enabled = True
        imgFace.Image = ImgLstFaces.Images(0)
        LCmdGetCard.Visible = False
        LCmdStop.Visible = False
        HitsPlayer = 0
        '31-03-02
        nbrSynolo = 0
        UpdateScore()

    End Sub

    Private Sub UpdateScore()
        LblScore.Text = CStr(HitsPlayer) & " / " & nbrSynolo
    End Sub

    Private Sub MnuResetScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuResetScore.Click
        ' Resets score and pictures but not MaskCard or the totals; hiding the buttons forces a
        ' New game before the next draw.
        On Error Resume Next
        HitsPlayer = 0
        nbrSynolo = 0
        UpdateScore()
        ClearImages()
        Me.LblSynComputer.Text = ""
        Me.LblSynPlayer.Text = ""
        Me.LblWinLoose.Text = ""
        Me.LCmdGetCard.Visible = False
        Me.LCmdStop.Visible = False
        Me.imgFace.Image = ImgLstFaces.Images(0)
    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyUp(e)
        ' F4 is a shortcut for the same NewGame path as the menu and button.
        If e.KeyCode = Keys.F4 Then
            NewGame()
        End If
    End Sub

    Private Sub TimerCards_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCards.Tick
        ' Ends PauseApplication's wait; disabling the timer makes each pause fire once.
        TimerRuns = False
        TimerCards.Enabled = False
    End Sub

    ''' <summary>
    ''' Spins while pumping messages until TimerCards fires. DoEvents lets the timer tick and the
    ''' form repaint, and clicks made during the pause are handled inside this loop; New, Take card
    ''' and Stop do nothing while TimerRuns is set.
    ''' </summary>
    Private Sub PauseApplication(ByVal msecond As Integer)
        ' Interval is in milliseconds and the timer is re-armed on every call.
        TimerCards.Interval = msecond
        TimerRuns = True
        TimerCards.Enabled = True
        Do While TimerRuns = True
            Application.DoEvents()
        Loop

    End Sub

    Private Sub MnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuOptions.Click
        Dim af As New frmOptions
        af.ShowDialog()
        af.Dispose()
    End Sub
End Class
