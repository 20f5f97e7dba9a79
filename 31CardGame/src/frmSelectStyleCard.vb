' Lets the player choose one of eight card-back styles from previews. On load, a private preview
' deck renders each style's back into ImgStyle1 to ImgStyle8, checks the option that matches the
' shared StyleCard value, and records that value. OK, or a double-click on a preview, writes the
' checked style to StyleCard. If the style changed, the game deck theDeck switches to it and the
' computer's face-down cards on fMain are redrawn. The form then closes.
Imports System.ComponentModel

Public Class frmSelectStyleCard
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' A separate deck used only for previews, so cycling its style while loading leaves the game's
   ''' deck theDeck untouched. It is disposed when the form closes.
   ''' </summary>
   Dim theDeck2 As New Cards.ClsCards
   ''' <summary>
   ''' The style in effect when the form opened, so the main board is redrawn only when the choice
   ''' actually differs.
   ''' </summary>
   Dim oldStyleCard As Cards.ClsCards.CardStyle

   Private Sub frmSelectStyleCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         'Προβολή του πρώτου style και επιλογή του στεκιού
         With theDeck2
            ' Each SetCardStyle call must come before the SetCardBack read after it, because
            ' SetCardBack returns the back of whichever style is current on the deck at that
            ' moment.
            .SetCardStyle(Cards.ClsCards.CardStyle.Style31CardGame)
            ImgStyle1.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.NetGripStyle)
            ImgStyle2.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.AppleGreenStyle)
            ImgStyle3.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.MonkeyBlueStyle)
            ImgStyle4.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.GreenBottleStyle)
            ImgStyle5.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.ClassicalStyle)
            ImgStyle6.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.CelestialStyle)
            ImgStyle7.Image = .SetCardBack

            .SetCardStyle(Cards.ClsCards.CardStyle.ChickenDropStyle)
            ImgStyle8.Image = .SetCardBack

            ' If StyleCard matches none of the eight styles, no option starts checked.
            Select Case StyleCard
               Case Cards.ClsCards.CardStyle.Style31CardGame
                  optStyle1.Checked = true
               Case Cards.ClsCards.CardStyle.NetGripStyle
                  optStyle2.Checked = true
               Case Cards.ClsCards.CardStyle.AppleGreenStyle
                  optStyle3.Checked = true
               Case Cards.ClsCards.CardStyle.MonkeyBlueStyle
                  optStyle4.Checked = true
               Case Cards.ClsCards.CardStyle.GreenBottleStyle
                  optStyle5.Checked = true
               Case Cards.ClsCards.CardStyle.ClassicalStyle
                  optStyle6.Checked = true
               Case Cards.ClsCards.CardStyle.CelestialStyle
                  optStyle7.Checked = true
               Case Cards.ClsCards.CardStyle.ChickenDropStyle
                  optStyle8.Checked = true
            End Select
         End With

         ' Captured only after the previews load without error. Cancel leaves StyleCard equal to
         ' this value.
         oldStyleCard = StyleCard
      Catch
         ' Any failure while building the previews shows the error number and description, then
         ' closes the form without a selection.
         MsgBox(Err.Number & "-" & Err.Description, MsgBoxStyle.Critical, "Σφάλμα")
         Err.Clear()
         Close()
      End Try
   End Sub

   Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
      MyBase.OnPaint(e)
      On Error Resume Next
      ' The gradient is sized to the whole form, so a repainted region continues the one sweep. An
      ' empty client area makes the brush constructor throw, which is why errors are ignored here.
      Dim brush As New Drawing2D.LinearGradientBrush(Me.ClientRectangle, Color.Brown, Color.Yellow, Drawing2D.LinearGradientMode.ForwardDiagonal)
      e.Graphics.FillRectangle(brush, e.ClipRectangle)
      brush.Dispose()
   End Sub

   Protected Overrides Sub OnClosing(ByVal e As CancelEventArgs)
      On Error Resume Next
      ' Errors raised while disposing the preview deck are ignored.
      theDeck2.Dispose()
   End Sub

   Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
      ' Closes without touching StyleCard, so the board keeps its current style.
      Close()
   End Sub

   Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
      SetTheNewStyleCard()
   End Sub

   Private Sub SetTheNewStyleCard()
      'Επιλογή του νέου στυλ και επαναπροβολή των τραπουλών
      If optStyle1.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.Style31CardGame
      ElseIf optStyle2.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.NetGripStyle
      ElseIf optStyle3.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.AppleGreenStyle
      ElseIf optStyle4.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.MonkeyBlueStyle
      ElseIf optStyle5.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.GreenBottleStyle
      ElseIf optStyle6.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.ClassicalStyle
      ElseIf optStyle7.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.CelestialStyle
      ElseIf optStyle8.Checked = True Then
         StyleCard = Cards.ClsCards.CardStyle.ChickenDropStyle
      End If

      ' Example: the form opens with ClassicalStyle and the player picks CelestialStyle. The
      ' values differ, so theDeck switches and the visible computer cards are redrawn. Picking
      ' ClassicalStyle again just closes the form.
      If oldStyleCard <> StyleCard Then
         'Ό, τι και να γίνει να εμφανισθεί πάντα το πίσω μέρος της φύλλου
         theDeck.SetCardStyle(StyleCard)
         ' Only picture boxes that currently hold an image are refreshed, so empty slots stay
         ' empty and the computer's cards are never turned face up.
         If fMain.ImgComputer1.Image IsNot Nothing Then fMain.ImgComputer1.Image = theDeck.SetCardBack
         If fMain.ImgComputer2.Image IsNot Nothing Then fMain.ImgComputer2.Image = theDeck.SetCardBack
         If fMain.ImgComputer3.Image IsNot Nothing Then fMain.ImgComputer3.Image = theDeck.SetCardBack
         If fMain.ImgComputer4.Image IsNot Nothing Then fMain.ImgComputer4.Image = theDeck.SetCardBack
         If fMain.ImgComputer5.Image IsNot Nothing Then fMain.ImgComputer5.Image = theDeck.SetCardBack
         If fMain.ImgComputer6.Image IsNot Nothing Then fMain.ImgComputer6.Image = theDeck.SetCardBack
         If fMain.ImgComputer7.Image IsNot Nothing Then fMain.ImgComputer7.Image = theDeck.SetCardBack
         If fMain.ImgComputer8.Image IsNot Nothing Then fMain.ImgComputer8.Image = theDeck.SetCardBack
         If fMain.ImgComputer9.Image IsNot Nothing Then fMain.ImgComputer9.Image = theDeck.SetCardBack
         If fMain.ImgComputer10.Image IsNot Nothing Then fMain.ImgComputer10.Image = theDeck.SetCardBack
         If fMain.ImgComputer11.Image IsNot Nothing Then fMain.ImgComputer11.Image = theDeck.SetCardBack
         If fMain.ImgComputer12.Image IsNot Nothing Then fMain.ImgComputer12.Image = theDeck.SetCardBack
      End If

      Close()
   End Sub

   Private Sub ImgStyle_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles ImgStyle1.DoubleClick, ImgStyle2.DoubleClick, ImgStyle3.DoubleClick, ImgStyle4.DoubleClick, _
   ImgStyle5.DoubleClick, ImgStyle6.DoubleClick, ImgStyle7.DoubleClick, ImgStyle8.DoubleClick
      ' sender is typed Object, so its name is resolved at run time. Each preview's name selects
      ' the option with the same number.
      Select Case sender.name
         Case "ImgStyle1"
            optStyle1.Checked = True
         Case "ImgStyle2"
            optStyle2.Checked = True
         Case "ImgStyle3"
            optStyle3.Checked = True
         Case "ImgStyle4"
            optStyle4.Checked = True
         Case "ImgStyle5"
            optStyle5.Checked = True
         Case "ImgStyle6"
            optStyle6.Checked = True
         Case "ImgStyle7"
            optStyle7.Checked = True
         Case "ImgStyle8"
            optStyle8.Checked = True
      End Select

      ' A double-click both selects and applies the style, closing the form as OK does.
      SetTheNewStyleCard()
   End Sub

End Class
