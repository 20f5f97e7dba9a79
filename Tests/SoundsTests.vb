''' <summary>
''' Checks that an added sound plays by its description, and that adding one whose file is expected
''' to fail loading throws at once.
''' </summary>
Public Class SoundsTests

    <Fact>
    Public Sub AddSoundLoadsTheFileAndPlaySoundPlaysIt()
        Dim sounds As New clsSounds.clsSounds
        Dim sound As New clsSounds.clsSound
        sound.Description = "Win"
        sound.FilePath = "Sounds\Win.wav"
        sounds.AddSound(sound)
        sounds.PlaySound("Win")

        sound = New clsSounds.clsSound
        sound.Description = "Lost"
        sound.FilePath = "Sounds\Lost.wav"
        Assert.ThrowsAny(Of Exception)(Sub() sounds.AddSound(sound))
    End Sub

End Class
