' Extends the standard WinForms button with its own colours for the hover and pressed states, an
' optional two-colour gradient face, a bold font and optional growth while the mouse is over it.
' The mouse handlers save the normal colours on enter, swap in the Over or Down colour set, record
' the state in a text field, repaint and raise StatusButtonChanged. Leaving the button, or
' releasing the left button, puts the saved colours back. OnPaint reads that text state to choose
' the gradient colours, and it draws only when GradientUse is on; otherwise the base button's
' drawing stands. MouseEnter has to run before MouseLeave or MouseUp, because those two restore
' the colours and font that MouseEnter stored.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Public Class LightButton
    Inherits System.Windows.Forms.Button

    ''' <summary>
    ''' Handlers receive the state the button has just moved into; each mouse handler raises the
    ''' event after its repaint.
    ''' </summary>
    Public Delegate Sub StatusButtonChangedEventHandler(ByVal NewStatus As StatusButtonEnum)
    Event StatusButtonChanged As StatusButtonChangedEventHandler
    '***************************************
    Enum StatusButtonEnum
        StatusOver = 1
        StatusDown = 2
        StatusUp = 3
        StatusLeave = 4
    End Enum
    '***********************************
    Dim _first_time As Boolean = True, _rectOriginal As Rectangle 'Clip Rectangle
    ''' <summary>
    ''' MouseEnter fills these, and MouseLeave and MouseUp read them back, so they hold default
    ''' Color values until the first MouseEnter.
    ''' </summary>
    Dim _BackColorNormal, _BackColorNormal2, _ForeColorNormal As Color 'Κρατάμε τα Normal Χρώματα
    ''' <summary>
    ''' Holds the bounds the button had before it was enlarged, so that SizeButton("Small") can put
    ''' back exactly the same location and size.
    ''' </summary>
    Private _SpcButton As SpaceButton
    ''' <summary>
    ''' The font that was in use before the bold hover font; it is Nothing whenever the pointer is
    ''' not over the button.
    ''' </summary>
    Private _FontButton As Font

    Private Structure SpaceButton

        Dim Location As Point
        Dim Size As Size

    End Structure

    ''' <summary>
    ''' Only "Normal", "Over" and "Down" are ever assigned, and OnPaint's Select Case matches these
    ''' exact strings, so any new state needs a case there too.
    ''' </summary>
    Dim _WhatMouseStatus As String 'Mouse over: Over - Mouse down: Down - Mouse Up: Normal

    '**************************************************************
    'Normal κατάσταση
    '--------------------------------------------------------------
    <Browsable(True), Description("Το 2o χρώμα φόντου του button για Gradient"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Overloads Property BackColor2() As Color
        Get
            Return _BackColor2
        End Get
        Set(ByVal Value As Color)
            ' Repaints only in gradient mode, because only the gradient drawing in OnPaint uses
            ' this second colour.
            If Not (Value.Equals(_BackColor2)) Then
                _BackColor2 = Value
                If GradientUse Then Me.Refresh()
            End If
        End Set
    End Property
    Private _BackColor2 As Color

    '**************************************************************
    'Mouse over κατάσταση
    '--------------------------------------------------------------
    <Browsable(True), Description("Το χρώμα φόντου του button σε mouse over κατάσταση"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Property BackColorOver() As Color
        Get
            Return _BackColorOver
        End Get
        Set(ByVal Value As Color)
            ' The hover and pressed colour setters do not repaint; a new value appears at the next
            ' mouse event that applies it.
            If Not (Value.Equals(_BackColorOver)) Then
                _BackColorOver = Value
            End If
        End Set
    End Property
    Private _BackColorOver As Color
    '--------------------------------------------------------------
    <Browsable(True), Description("Το 2o χρώμα φόντου του button σε mouse over κατάσταση"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Property BackColorOver2() As Color
        Get
            Return _BackColorOver2
        End Get
        Set(ByVal Value As Color)
            If Not (Value.Equals(_BackColorOver2)) Then
                _BackColorOver2 = Value
            End If
        End Set
    End Property
    Private _BackColorOver2 As Color
    '--------------------------------------------------------------
    <Browsable(True), Description("Το χρώμα του κειμένου του button σε mouse over κατάσταση"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Property ForeColorOver() As Color
        Get
            Return _ForeColorOver
        End Get
        Set(ByVal Value As Color)
            If Not (Value.Equals(_ForeColorOver)) Then
                _ForeColorOver = Value
            End If
        End Set
    End Property
    Private _ForeColorOver As Color
    '**************************************************************
    'Mouse down κατάσταση
    '--------------------------------------------------------------
    <Browsable(True), Description("Το χρώμα φόντου του button σε mouse down κατάσταση"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Property BackColorDown() As Color
        Get
            Return _BackColorDown
        End Get
        Set(ByVal Value As Color)
            If Not (Value.Equals(_BackColorDown)) Then
                _BackColorDown = Value
            End If
        End Set
    End Property
    Private _BackColorDown As Color
    '--------------------------------------------------------------
    <Browsable(True), Description("Το 2o χρώμα φόντου του button σε mouse down κατάσταση"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Property BackColorDown2() As Color
        Get
            Return _BackColorDown2
        End Get
        Set(ByVal Value As Color)
            If Not (Value.Equals(_BackColorDown2)) Then
                _BackColorDown2 = Value
            End If
        End Set
    End Property
    Private _BackColorDown2 As Color

    '--------------------------------------------------------------
    <Browsable(True), Description("Το χρώμα του κειμένου του button σε mouse down κατάσταση"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
  Public Property ForeColorDown() As Color
        Get
            Return _ForeColorDown
        End Get
        Set(ByVal Value As Color)
            If Not (Value.Equals(_ForeColorDown)) Then
                _ForeColorDown = Value
            End If
        End Set
    End Property
    Private _ForeColorDown As Color

    '****************************************************************
    ' Το Gradient
    '--------------------------------------------------------------
    <Browsable(True), Description("Να χρησιμοποιηθεί χρώμα Gradient;"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
   Public Property GradientUse() As Boolean
        Get
            Return _GradientUse
        End Get
        Set(ByVal Value As Boolean)
            ' Toggling repaints at once; with the flag off, OnPaint adds nothing to the base
            ' button's drawing.
            If (_GradientUse <> Value) Then
                _GradientUse = Value
                Me.Refresh()
            End If
        End Set
    End Property
    Private _GradientUse As Boolean

    '--------------------------------------------------------------
    <Browsable(True), Description("H κατεύθυνση του Gradient"), _
     EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
     Public Property GradientDirection() As LinearGradientMode
        Get
            Return _GradientDirection
        End Get
        Set(ByVal Value As LinearGradientMode)
            ' Changing the direction rebuilds the gradient brush on the repaint that follows.
            If (_GradientDirection <> Value) Then
                _GradientDirection = Value
                Me.Refresh()
            End If
        End Set
    End Property
    Private _GradientDirection As LinearGradientMode

    '****************************************************************
    ' Το Enlarge - Μεγέθυνση του button
    '--------------------------------------------------------------
    <Browsable(True), Description("Μεγέθυνση ή όχι σε mouse over κατάσταση"), _
   EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
   Public Property Enlarge() As Boolean
        Get
            Return _Enlarge
        End Get
        Set(ByVal Value As Boolean)
            If _Enlarge <> Value Then
                _Enlarge = Value
            End If
        End Set
    End Property
    Private _Enlarge As Boolean
    '--------------------------------------------------------------
    <Browsable(True), Description("Ποσοστό μεγέθυνσης"), _
   EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
   Public Property EnlargePercent() As String 'περι 4 
        'από 0 - 100 %
        Get
            Return _EnlargePerc
        End Get
        Set(ByVal Value As String)
            ' The String value is compared with the Single field, so VB converts it: "4" becomes
            ' 4.0, while non-numeric text throws inside the comparison, goes to the Catch, shows
            ' the error box and leaves the field unchanged.
            Try
                If (_EnlargePerc <> Value) Then
                    _EnlargePerc = Value
                End If
            Catch
                MessageBox.Show("Πρέπει να δώσετε αριθμό", "Λάθος τιμή στο EnlargePercent", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The percentage of the current width that SizeButton adds on each side; the getter returns it
    ''' as text.
    ''' </summary>
    Private _EnlargePerc As Single
    Private _fabout As frmAbout
    Private _strAbout As String

    ''' <summary>
    ''' Read-only text shown in the designer's Appearance category; only the constructor sets it.
    ''' </summary>
    <Browsable(True), Description("Περί"), _
  EditorBrowsable(EditorBrowsableState.Always), Category("Appearance")> _
    Public ReadOnly Property About() As String
        Get
            Return _strAbout
        End Get
    End Property
    '******************************************************************

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' The starting state has to be one of the strings OnPaint's Select Case recognises.
        Me._WhatMouseStatus = "Normal"

        Me.GradientUse = False
        Me.GradientDirection = LinearGradientMode.ForwardDiagonal
        Me.BackColor2 = Color.WhiteSmoke

        Me.BackColorOver = Color.Gold
        Me.BackColorOver2 = Color.Orange

        Me.BackColorDown = Color.Blue
        Me.BackColorDown2 = Color.Aqua

        Me.ForeColorOver = Color.Red
        Me.ForeColorDown = Color.LightBlue

        Me.Enlarge = False
        ' The integer becomes the string "4", which the setter turns into the Single 4.
        Me.EnlargePercent = 4

        ' This default size is also the first value stored in _SpcButton below.
        Me.Size = New Size(96, 24)

        ' Assigning Nothing resets the structure to an empty location and size before both fields
        ' are filled in.
        Me._SpcButton = Nothing
        Me._SpcButton.Location = Me.Location
        Me._SpcButton.Size = Me.Size

        Me._fabout = New frmAbout()
        Me._strAbout = "LightButton Ver 1.2 - By Petros Alexiou"

    End Sub

    '******************************************************************************************
    Private Sub SizeButton(ByVal Direction As String)

        ' Direction is matched as exact, case-sensitive text; any other value leaves the bounds as
        ' they are.
        If Direction = "Big" Then

            ' The current bounds are saved again on every enlargement, so a button moved between
            ' hovers shrinks back to its newer place.
            Me._SpcButton.Location = Me.Location
            Me._SpcButton.Size = Me.Size

            ' For example, a width of 96 at 4 percent gives 96 * 4 / 100 = 3.84, which the Integer
            ' conversion rounds to 4; the button then moves 4 left and 4 up and grows to 104 by
            ' 32, keeping its centre.
            Dim enlargeBy As Integer = Me.Width * CDbl(Me.EnlargePercent) / 100

            ' The change of size raises OnResize, which makes the next gradient paint capture the
            ' larger rectangle.
            Me.Left = Me.Left - enlargeBy
            Me.Top = Me.Top - enlargeBy
            Me.Width = Me.Width + (enlargeBy * 2)
            Me.Height = Me.Height + (enlargeBy * 2)

        ElseIf Direction = "Small" Then

            ' Putting back the saved bounds, instead of subtracting enlargeBy again, avoids drift
            ' from the rounding.
            Me.Location = Me._SpcButton.Location
            Me.Size = Me._SpcButton.Size

        End If

    End Sub

    Private Sub LightButton_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseEnter
        '*********************** Gradient (mouse has entered will be change to)
        _BackColorNormal = Me.BackColor 'Κατάσταση Normal
        _BackColorNormal2 = Me.BackColor2
        _ForeColorNormal = Me.ForeColor

        ' Setting BackColor calls OnBackColorChanged, which repaints at once in gradient mode.
        Me.BackColor = Me.BackColorOver
        Me.BackColor2 = Me.BackColorOver2
        Me.ForeColor = Me.ForeColorOver
        '*************************************************
        Me._FontButton = Me.Font

        ' The current font is kept first so MouseLeave can undo the bold.
        Me.Font = New Font(Me.Font, FontStyle.Bold)

        '*************************************************
        'Αν θέλει να μεγενθύνει το button
        If (Me.Enlarge = True) Then
            ' Enlarging comes after the colour and font changes, so the bold text is laid out in
            ' the larger bounds.
            Me.SizeButton("Big")
        End If

        Me._WhatMouseStatus = "Over"
        Me.Refresh()
        ' Raised after Refresh, so listeners see the button already drawn in its new state.
        RaiseEvent StatusButtonChanged(StatusButtonEnum.StatusOver)
    End Sub

    Private Sub LightButton_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseLeave
        '*********************** Gradient (mouse leave to normal)
        Me.BackColor = _BackColorNormal 'Κατάσταση Normal
        Me.BackColor2 = Me._BackColorNormal2
        Me.ForeColor = _ForeColorNormal 'Κατάσταση Normal
        '*************************************************
        Dim fontBold As Font = Me.Font
        ' The bold font is disposed only when MouseEnter created it, which is the case whenever
        ' _FontButton still holds the earlier font.
        Me.Font = _FontButton
        If Not _FontButton Is Nothing Then fontBold.Dispose()
        ' Cleared after use; the next MouseEnter keeps the font again.
        Me._FontButton = Nothing
        ' Shrinking is done only when Enlarge is on, matching the condition MouseEnter used to
        ' grow the button.
        If (Me.Enlarge = True) Then
            Me.SizeButton("Small")
        End If
        Me._WhatMouseStatus = "Normal"

        Me.Refresh()
        RaiseEvent StatusButtonChanged(StatusButtonEnum.StatusLeave)
    End Sub

    Private Sub LightButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Only the left button switches to the pressed colours; other buttons leave the state and
        ' the event untouched.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Me.BackColor = Me.BackColorDown
            Me.BackColor2 = Me.BackColorDown2
            Me.ForeColor = Me.ForeColorDown

            Me._WhatMouseStatus = "Down"

            Me.Refresh()
            RaiseEvent StatusButtonChanged(StatusButtonEnum.StatusDown)
        End If
    End Sub

    Private Sub LightButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            ' On release the colours go back to those saved at MouseEnter, not to the hover set,
            ' even though the pointer is still over the button; the bold font and the enlarged
            ' size stay until MouseLeave.
            Me.BackColor = _BackColorNormal 'Κατάσταση Normal
            Me.BackColor2 = Me._BackColorNormal2
            Me.ForeColor = _ForeColorNormal 'Κατάσταση Normal
            '**************************
            Me._WhatMouseStatus = "Normal"

            Me.Refresh()
            RaiseEvent StatusButtonChanged(StatusButtonEnum.StatusUp)
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)

        ' The base button paints first, and in gradient mode the fill below covers the stored
        ' rectangle on top of it.
        MyBase.OnPaint(pevent)

        Dim brushup As LinearGradientBrush
        Dim brushdown As LinearGradientBrush
        Dim penBorder As Pen
        Dim brushFore As Object
        Dim brushdisabled As Object

        If (Me.GradientUse = True) Then
            '************************************************************************
            ' Βάλε το Gradien ανάλογα με την περίπτωση στο ClipRectangle του Graphic 
            ' handle pPevent.ClipRectangle
            Dim colorup, colorup2 As Color, fore As Color
            ' Chooses the gradient's two colours and the text colour from the recorded state,
            ' reading the state properties directly rather than whatever BackColor currently
            ' holds.
            Select Case Me._WhatMouseStatus
                Case "Normal"
                    colorup = Me.BackColor
                    colorup2 = Me.BackColor2
                    fore = Me.ForeColor
                Case "Over"
                    colorup = Me.BackColorOver
                    colorup2 = Me.BackColorOver2
                    fore = Me.ForeColorOver
                Case "Down"
                    colorup = Me.BackColorDown
                    colorup2 = Me.BackColorDown2
                    fore = Me.ForeColorDown
            End Select

            '************************************************************************
            ' Βάλε το ορθογώνιο στη θέση της αρχικής διαστασής του
            ' μετα την πρώτη αυτή την καταστασή του (αν δεν την είχε)
            ' τότε όλες οι αλλαγές θα ήταν με αυτές που άλλαξαν το button
            If Me._first_time Then
                ' The first clip rectangle after creation or a resize becomes the drawing area, so
                ' later partial repaints still place the gradient and text against the full stored
                ' rectangle.
                Me._rectOriginal = pevent.ClipRectangle
                Me._first_time = False
            End If

            Dim fr1 As Rectangle = Me._rectOriginal
            brushup = New System.Drawing.Drawing2D.LinearGradientBrush(fr1, colorup, colorup2, Me.GradientDirection)
            ' A silver-to-silver gradient gives a flat grey face for a disabled button.
            brushdown = New System.Drawing.Drawing2D.LinearGradientBrush(fr1, Color.Silver, _
                                                                            Color.Silver, GradientDirection)

            penBorder = New Pen(Color.Black, 2)
            brushFore = New SolidBrush(fore)
            brushdisabled = New SolidBrush(Color.SlateGray)

            Dim g As Graphics = pevent.Graphics

            ' An enabled button gets the state gradient and a full 2-pixel black border; a
            ' disabled one gets the grey fill and no full border.
            If (Me.Enabled) Then
                g.FillRectangle(brushup, fr1)
            Else
                g.FillRectangle(brushdown, fr1)
            End If
            If (Me.Enabled) Then
                g.DrawRectangle(penBorder, fr1)
            End If

            ' The 2-pixel lines at Bottom - 2 and Right - 2 thicken the lower and right edges;
            ' when disabled the right line is drawn at Right instead.
            g.DrawLine(penBorder, fr1.Left, fr1.Bottom - 2, fr1.Right, fr1.Bottom - 2)
            If (Me.Enabled) Then
                g.DrawLine(penBorder, fr1.Right - 2, fr1.Top, fr1.Right - 2, fr1.Bottom)
            Else
                g.DrawLine(penBorder, fr1.Right, fr1.Top, fr1.Right, fr1.Bottom - 2)
            End If
            ' The measured text is centred in the stored rectangle; for example, a width of 96 and
            ' text 40 wide give X = (96 - 40) / 2 = 28.
            Dim sizeText As SizeF = g.MeasureString(Me.Text, Me.Font)
            Dim cep As RectangleF = New RectangleF()
            cep.Width = sizeText.Width
            cep.Height = sizeText.Height
            cep.X = (_rectOriginal.Width - cep.Width) / 2.0F
            cep.Y = (_rectOriginal.Height - cep.Height) / 2.0F
            If (Me.Enabled) Then
                g.DrawString(Me.Text, Me.Font, brushFore, cep)
            Else
                g.DrawString(Me.Text, Me.Font, brushdisabled, cep)
            End If

            Dim r As Rectangle = Me.ClientRectangle
            ' A 3-pixel frame in ForeColor around the client area marks focus; OnGotFocus repaints
            ' so that it appears.
            If Me.ContainsFocus Then
                Using penFocus As New Pen(Me.ForeColor, 3)
                    pevent.Graphics.DrawRectangle(penFocus, r)
                End Using
            Else
            End If
            g = Nothing 'Έλεγχος αποδεσμευσης
            r = Nothing
            fr1 = New Rectangle()
            cep = New RectangleF()
            ' The brushes and pen are created on every gradient paint, so each one is disposed
            ' before the method returns.
            brushup.Dispose()

            brushdown.Dispose()

            penBorder.Dispose()

            brushFore.Dispose()
            brushdisabled.Dispose()

        Else
        End If

    End Sub
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' Resizing, including the growth and shrinking in SizeButton, makes the next gradient
        ' paint capture a new rectangle.
        Me._first_time = True
        Me.Refresh()
    End Sub
    Protected Overrides Sub OnBackColorChanged(ByVal e As System.EventArgs)
        MyBase.OnBackColorChanged(e)
        ' The gradient's first colour is BackColor, so a change is redrawn at once only when the
        ' gradient is in use.
        If (Me.GradientUse = True) Then
            Me.Refresh()
        End If
    End Sub
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
    End Sub
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ' Repainting on focus lets OnPaint's ContainsFocus check draw the focus frame.
        Me.Refresh()
    End Sub

End Class
