' Maps card indexes 1 to 52 to face images and rank names, and returns a back image picked by the
' current style. One frmImages instance holds the image lists that supply every picture.
' SetCardStyle sets the style that SetCardBack reads, and Dispose releases that form. Lookups that
' are out of range or that fail return Nothing.
Option Strict On
Option Explicit On 
Public Class ClsCards
    Private frmCards As New frmImages
    ''' <summary>
    ''' Until SetCardStyle is called, backs use Castle.
    ''' </summary>
    Private CurrentStyleCard As CardStyle = CardStyle.Castle

    Public Function SetCardImage(ByVal indexCard As Integer) As System.Drawing.Image
        Try
            ' Indexes 0 and 53 fall outside this range and give Nothing.
            If indexCard > 0 And indexCard < 53 Then
                ' Indexes start at 1, so card 1 is image 0 and card 52 is image 51.
                Return frmCards.ImgLstCards.Images(indexCard - 1)
            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try
    End Function
    Public Function SetCardBack() As System.Drawing.Image
        Try
            With frmCards.ImgLstCardsBack
                ' Each style with value n picks back image n minus one. French (0) and any
                ' unlisted value reach Case Else. The aliases share values, so they pick the same
                ' backs.
                Select Case CurrentStyleCard
                    Case CardStyle.Castle
                        Return .Images.Item(0)
                    Case CardStyle.Fish
                        Return .Images.Item(1)
                    Case CardStyle.Flowers
                        Return .Images.Item(2)
                    Case CardStyle.Hand
                        Return .Images.Item(3)
                    Case CardStyle.Robot
                        Return .Images.Item(4)
                    Case CardStyle.SeaShell
                        Return .Images.Item(5)
                    Case CardStyle.Tropic
                        Return .Images.Item(6)
                    Case CardStyle.Weave
                        Return .Images.Item(7)
                    Case Else
                        Return Nothing
                End Select
            End With
        Catch
            Return Nothing
        End Try
    End Function

    Public Sub SetCardStyle(ByVal StyleCard As CardStyle)
        Try
            CurrentStyleCard = StyleCard
        Catch
        End Try
    End Sub

    Public Function GetCardValue(ByVal indexCard As Integer) As String
        Try
            ' An out-of-range index skips the If and returns Nothing, the String default.
            If indexCard > 0 And indexCard < 53 Then
                Dim TmprIntCardRank As Integer
                ' The rank cycles every 13 cards. For example, 14 Mod 13 = 1 gives ACE, 26 gives 0
                ' for KING, 24 gives 11 for JACK, and 2 to 10 come back as digits.
                TmprIntCardRank = indexCard Mod 13
                Select Case TmprIntCardRank
                    Case 1
                        Return "ACE"
                    Case 0
                        Return "KING"
                    Case 11
                        Return "JACK"
                    Case 12
                        Return "QUEEN"
                    Case Else
                        Return CStr(TmprIntCardRank)
                End Select
            End If
        Catch
            ' An exception is reported as the text "-1".
            Return CStr(-1)
        End Try
    End Function
    Public Sub Dispose()
        ' Releases the form that owns both image lists.
        frmCards.Dispose()
    End Sub
    Public Enum CardStyle As Integer
        Castle = 1
        Fish = 2
        Flowers = 3
        Hand = 4
        Robot = 5
        SeaShell = 6
        Tropic = 7
        Weave = 8
        ' The program's names for the same eight backs; French names none of them.
        French = 0
        Style31CardGame = Castle
        NetGripStyle = Fish
        AppleGreenStyle = Flowers
        MonkeyBlueStyle = Hand
        GreenBottleStyle = Robot
        ClassicalStyle = SeaShell
        CelestialStyle = Tropic
        ChickenDropStyle = Weave
    End Enum
End Class
