''' <summary>
''' One sound effect: the description it is played by and the file it is loaded from.
''' </summary>
Public Class clsSound
    Public Description As String
    Public FilePath As String
End Class

''' <summary>
''' The program's sound effects, each loaded whole when added, so a missing file fails at once.
''' </summary>
Public Class clsSounds
    Private _Sounds As New Collections.Generic.Dictionary(Of String, System.Media.SoundPlayer)

    Public Sub AddSound(ByVal sound As clsSound)
        ' The file is read through a stream, so a path relative to the current folder, written
        ' with backslashes, is opened the same way as by FileStream.
        Dim player As New System.Media.SoundPlayer(New IO.MemoryStream(IO.File.ReadAllBytes(sound.FilePath)))
        player.Load()
        _Sounds(sound.Description) = player
    End Sub

    Public Sub PlaySound(ByVal Description As String)
        _Sounds(Description).Play()
    End Sub
End Class
