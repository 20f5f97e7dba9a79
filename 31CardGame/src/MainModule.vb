''' <summary>
''' Start-up module for a card game that also holds state shared across forms, such as the deck,
''' card style, sound collection, winner and tie rule. Sub main sets sound on and the French card
''' style, seeds the random generator, then registers the sound files through LoadSounds. Only if
''' that succeeds does it show the intro modally, then run the main form unless the intro set
''' EscapedIntro. Any failure ends the process.
''' </summary>
Module MainModule

    Public SoundUse As Boolean
    Public WhoWins As Integer
    Public theDeck As New Cards.ClsCards
    Public StyleCard As Cards.ClsCards.CardStyle
    Public ActionIfEqual As ActionIfEqualEnum = ActionIfEqualEnum.InEqualWinsComputer
    Public Sounds As New clsSounds.clsSounds
    Public fMain As New frmMain
    Public EscapedIntro As Boolean = False

    Enum ActionIfEqualEnum
        InEqualWinsComputer = 1
        InEqualWinsPlayer = 2
        InEqualWinsNoOne = 3
    End Enum

    ''' <summary>
    ''' The winner of the round; WhoWins holds 0 until one is decided.
    ''' </summary>
    Enum WhoWon
        Computer = 1
        Player = 2
        NoOne = 3
    End Enum

    Sub main()
        Try
            SoundUse = True
            StyleCard = Cards.ClsCards.CardStyle.French
            ' Randomize seeds Rnd from the system timer, so runs differ.
            Randomize()

            If LoadSounds() Then

                ' ShowDialog blocks, so EscapedIntro is read only after the intro closes.
                Dim f As New frmIntro
                f.ShowDialog()
                f.Dispose()

                ' The intro must set this flag before closing; if it is True, End stops the
                ' process without showing the main form.
                If Not EscapedIntro Then
                    Application.Run(fMain)
                Else
                    End
                End If

            Else
                End
            End If

        Catch
            ' Shows the Err description and number, then ends the process.
            MsgBox(Err.Description & " " & Err.Number, MsgBoxStyle.Critical, "Σφάλμα")
            Err.Clear()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Registers seven sounds, each keyed by its Description, with paths relative to the working
    ''' directory. Returns True only if no AddSound call throws.
    ''' </summary>
    Function LoadSounds() As Boolean
        Dim sound As New clsSounds.clsSound

        Try

            sound.Description = "Loose"
            sound.FilePath = "Sounds\Loose.wav"
            Sounds.AddSound(sound)
            sound = Nothing

            sound = New clsSounds.clsSound
            sound.Description = "Win"
            sound.FilePath = "Sounds\Win.wav"
            Sounds.AddSound(sound)
            sound = Nothing

            sound = New clsSounds.clsSound
            sound.Description = "Equal"
            sound.FilePath = "Sounds\Equal.wav"
            Sounds.AddSound(sound)

            sound = New clsSounds.clsSound
            sound.Description = "NewGame"
            sound.FilePath = "Sounds\NewGame.wav"
            Sounds.AddSound(sound)
            sound = Nothing

            sound = New clsSounds.clsSound
            sound.Description = "EndGame"
            sound.FilePath = "Sounds\EndGame.wav"
            Sounds.AddSound(sound)
            sound = Nothing

            sound = New clsSounds.clsSound
            sound.Description = "GetCard"
            sound.FilePath = "Sounds\GetCard.wav"
            Sounds.AddSound(sound)
            sound = Nothing

            sound = New clsSounds.clsSound
            sound.Description = "About"
            sound.FilePath = "Sounds\About.wav"
            Sounds.AddSound(sound)
            sound = Nothing

            LoadSounds = True

        Catch
            ' Names the Description of the sound being added when the exception was raised.
            MsgBox("Δεν βρίσκω το αρχείο ήχου με περιγραφή " & sound.Description & vbNewLine & Err.Description, MsgBoxStyle.Critical, "Σφάλμα")
            Err.Clear()
            LoadSounds = False
        End Try

    End Function

End Module
