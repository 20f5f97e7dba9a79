Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents TimerCards As System.Windows.Forms.Timer
    Friend WithEvents MnuGame As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents StatBar As System.Windows.Forms.StatusBar
    Friend WithEvents MnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuStyleCard As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSounds As System.Windows.Forms.MenuItem
    Friend WithEvents MnuResetScore As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents LblScore As System.Windows.Forms.Label
    Friend WithEvents TimerIconForm As System.Windows.Forms.Timer
    Friend WithEvents ImgLstFaces As System.Windows.Forms.ImageList
    Friend WithEvents imgFace As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LcmdNew As LightButton.LightButton
    Friend WithEvents LCmdGetCard As LightButton.LightButton
    Friend WithEvents LCmdStop As LightButton.LightButton
    Friend WithEvents PanelComputer As System.Windows.Forms.Panel
    Friend WithEvents ImgLstComputerCards As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblSynComputer As System.Windows.Forms.Label
    Friend WithEvents ImgComputer2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblWinLoose As System.Windows.Forms.Label
    Friend WithEvents ImgComputer3 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer4 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer5 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer10 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer6 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer7 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer8 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer9 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer9 As System.Windows.Forms.PictureBox
    Friend WithEvents LblSynPlayer As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImgComputer1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer8 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer10 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer11 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgComputer12 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer7 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelPlayer As System.Windows.Forms.Panel
    Friend WithEvents ImgPlayer1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer6 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer3 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer12 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer11 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer5 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPlayer4 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.MnuGame = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MnuNew = New System.Windows.Forms.MenuItem
        Me.MnuResetScore = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MnuStyleCard = New System.Windows.Forms.MenuItem
        Me.MnuOptions = New System.Windows.Forms.MenuItem
        Me.MnuSounds = New System.Windows.Forms.MenuItem
        Me.MnuAbout = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MnuExit = New System.Windows.Forms.MenuItem
        Me.TimerIconForm = New System.Windows.Forms.Timer(Me.components)
        Me.ImgLstComputerCards = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgLstFaces = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFace = New System.Windows.Forms.PictureBox
        Me.LcmdNew = New LightButton.LightButton
        Me.LCmdGetCard = New LightButton.LightButton
        Me.LCmdStop = New LightButton.LightButton
        Me.PanelComputer = New System.Windows.Forms.Panel
        Me.ImgComputer12 = New System.Windows.Forms.PictureBox
        Me.ImgComputer11 = New System.Windows.Forms.PictureBox
        Me.ImgComputer1 = New System.Windows.Forms.PictureBox
        Me.ImgComputer2 = New System.Windows.Forms.PictureBox
        Me.ImgComputer3 = New System.Windows.Forms.PictureBox
        Me.ImgComputer4 = New System.Windows.Forms.PictureBox
        Me.ImgComputer5 = New System.Windows.Forms.PictureBox
        Me.ImgComputer6 = New System.Windows.Forms.PictureBox
        Me.ImgComputer7 = New System.Windows.Forms.PictureBox
        Me.ImgComputer8 = New System.Windows.Forms.PictureBox
        Me.ImgComputer9 = New System.Windows.Forms.PictureBox
        Me.ImgComputer10 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblSynComputer = New System.Windows.Forms.Label
        Me.LblSynPlayer = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelPlayer = New System.Windows.Forms.Panel
        Me.ImgPlayer12 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer11 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer1 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer2 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer3 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer4 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer5 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer6 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer7 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer8 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer9 = New System.Windows.Forms.PictureBox
        Me.ImgPlayer10 = New System.Windows.Forms.PictureBox
        Me.LblWinLoose = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblScore = New System.Windows.Forms.Label
        Me.StatBar = New System.Windows.Forms.StatusBar
        Me.TimerCards = New System.Windows.Forms.Timer(Me.components)
        Me.PanelComputer.SuspendLayout()
        Me.PanelPlayer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MnuGame
        '
        Me.MnuGame.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuNew, Me.MnuResetScore, Me.MenuItem2, Me.MnuStyleCard, Me.MnuOptions, Me.MnuSounds, Me.MnuAbout, Me.MenuItem3, Me.MnuExit})
        Me.MenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MenuItem1.Text = "&Παιχνίδι"
        '
        'MnuNew
        '
        Me.MnuNew.Index = 0
        Me.MnuNew.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MnuNew.Text = "Νέο (Ανακάτεψε)"
        '
        'MnuResetScore
        '
        Me.MnuResetScore.Index = 1
        Me.MnuResetScore.Text = "Μηδενισμός score"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'MnuStyleCard
        '
        Me.MnuStyleCard.Index = 3
        Me.MnuStyleCard.Text = "Στυλ Κάρτας..."
        '
        'MnuOptions
        '
        Me.MnuOptions.Index = 4
        Me.MnuOptions.Text = "Επιλογές..."
        '
        'MnuSounds
        '
        Me.MnuSounds.Checked = True
        Me.MnuSounds.Index = 5
        Me.MnuSounds.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MnuSounds.Text = "Ήχοι"
        '
        'MnuAbout
        '
        Me.MnuAbout.Index = 6
        Me.MnuAbout.Text = "Περί..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 7
        Me.MenuItem3.Text = "-"
        '
        'MnuExit
        '
        Me.MnuExit.Index = 8
        Me.MnuExit.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.MnuExit.Text = "Έξοδος"
        '
        'TimerIconForm
        '
        Me.TimerIconForm.Interval = 1000
        '
        'ImgLstComputerCards
        '
        Me.ImgLstComputerCards.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgLstComputerCards.ImageSize = New System.Drawing.Size(71, 96)
        Me.ImgLstComputerCards.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImgLstFaces
        '
        Me.ImgLstFaces.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgLstFaces.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImgLstFaces.ImageStream = CType(resources.GetObject("ImgLstFaces.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLstFaces.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgFace
        '
        Me.imgFace.BackColor = System.Drawing.Color.Transparent
        Me.imgFace.Location = New System.Drawing.Point(320, 8)
        Me.imgFace.Name = "imgFace"
        Me.imgFace.Size = New System.Drawing.Size(32, 32)
        Me.imgFace.TabIndex = 0
        Me.imgFace.TabStop = False
        '
        'LcmdNew
        '
        Me.LcmdNew.BackColor = System.Drawing.Color.GreenYellow
        Me.LcmdNew.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.LcmdNew.BackColorDown = System.Drawing.Color.Blue
        Me.LcmdNew.BackColorDown2 = System.Drawing.Color.Aqua
        Me.LcmdNew.BackColorOver = System.Drawing.Color.Gold
        Me.LcmdNew.BackColorOver2 = System.Drawing.Color.Orange
        Me.LcmdNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LcmdNew.Enlarge = True
        Me.LcmdNew.EnlargePercent = "3"
        Me.LcmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LcmdNew.ForeColorDown = System.Drawing.Color.LightBlue
        Me.LcmdNew.ForeColorOver = System.Drawing.Color.Red
        Me.LcmdNew.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.LcmdNew.GradientUse = True
        Me.LcmdNew.Location = New System.Drawing.Point(16, 360)
        Me.LcmdNew.Name = "LcmdNew"
        Me.LcmdNew.Size = New System.Drawing.Size(120, 24)
        Me.LcmdNew.TabIndex = 1
        Me.LcmdNew.Text = "Νέο - Ανακάτεψε"
        '
        'LCmdGetCard
        '
        Me.LCmdGetCard.BackColor = System.Drawing.Color.Turquoise
        Me.LCmdGetCard.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.LCmdGetCard.BackColorDown = System.Drawing.Color.Blue
        Me.LCmdGetCard.BackColorDown2 = System.Drawing.Color.Aqua
        Me.LCmdGetCard.BackColorOver = System.Drawing.Color.Gold
        Me.LCmdGetCard.BackColorOver2 = System.Drawing.Color.Orange
        Me.LCmdGetCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LCmdGetCard.Enlarge = True
        Me.LCmdGetCard.EnlargePercent = "3"
        Me.LCmdGetCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LCmdGetCard.ForeColorDown = System.Drawing.Color.LightBlue
        Me.LCmdGetCard.ForeColorOver = System.Drawing.Color.Red
        Me.LCmdGetCard.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.LCmdGetCard.GradientUse = True
        Me.LCmdGetCard.Location = New System.Drawing.Point(416, 360)
        Me.LCmdGetCard.Name = "LCmdGetCard"
        Me.LCmdGetCard.Size = New System.Drawing.Size(104, 24)
        Me.LCmdGetCard.TabIndex = 2
        Me.LCmdGetCard.Text = "Παίρνω χαρτί"
        '
        'LCmdStop
        '
        Me.LCmdStop.BackColor = System.Drawing.Color.DeepPink
        Me.LCmdStop.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.LCmdStop.BackColorDown = System.Drawing.Color.Blue
        Me.LCmdStop.BackColorDown2 = System.Drawing.Color.Aqua
        Me.LCmdStop.BackColorOver = System.Drawing.Color.Gold
        Me.LCmdStop.BackColorOver2 = System.Drawing.Color.Orange
        Me.LCmdStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LCmdStop.Enlarge = True
        Me.LCmdStop.EnlargePercent = "3"
        Me.LCmdStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LCmdStop.ForeColorDown = System.Drawing.Color.LightBlue
        Me.LCmdStop.ForeColorOver = System.Drawing.Color.Red
        Me.LCmdStop.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.LCmdStop.GradientUse = True
        Me.LCmdStop.Location = New System.Drawing.Point(536, 360)
        Me.LCmdStop.Name = "LCmdStop"
        Me.LCmdStop.Size = New System.Drawing.Size(104, 24)
        Me.LCmdStop.TabIndex = 3
        Me.LCmdStop.Text = "Σταματώ"
        '
        'PanelComputer
        '
        Me.PanelComputer.BackColor = System.Drawing.Color.LimeGreen
        Me.PanelComputer.Controls.AddRange(New System.Windows.Forms.Control() {Me.ImgComputer12, Me.ImgComputer11, Me.ImgComputer1, Me.ImgComputer2, Me.ImgComputer3, Me.ImgComputer4, Me.ImgComputer5, Me.ImgComputer6, Me.ImgComputer7, Me.ImgComputer8, Me.ImgComputer9, Me.ImgComputer10})
        Me.PanelComputer.Location = New System.Drawing.Point(8, 40)
        Me.PanelComputer.Name = "PanelComputer"
        Me.PanelComputer.Size = New System.Drawing.Size(304, 304)
        Me.PanelComputer.TabIndex = 4
        '
        'ImgComputer12
        '
        Me.ImgComputer12.Location = New System.Drawing.Point(224, 200)
        Me.ImgComputer12.Name = "ImgComputer12"
        Me.ImgComputer12.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer12.TabIndex = 11
        Me.ImgComputer12.TabStop = False
        '
        'ImgComputer11
        '
        Me.ImgComputer11.Location = New System.Drawing.Point(152, 200)
        Me.ImgComputer11.Name = "ImgComputer11"
        Me.ImgComputer11.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer11.TabIndex = 10
        Me.ImgComputer11.TabStop = False
        '
        'ImgComputer1
        '
        Me.ImgComputer1.Location = New System.Drawing.Point(8, 8)
        Me.ImgComputer1.Name = "ImgComputer1"
        Me.ImgComputer1.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer1.TabIndex = 0
        Me.ImgComputer1.TabStop = False
        '
        'ImgComputer2
        '
        Me.ImgComputer2.Location = New System.Drawing.Point(80, 8)
        Me.ImgComputer2.Name = "ImgComputer2"
        Me.ImgComputer2.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer2.TabIndex = 7
        Me.ImgComputer2.TabStop = False
        '
        'ImgComputer3
        '
        Me.ImgComputer3.Location = New System.Drawing.Point(152, 8)
        Me.ImgComputer3.Name = "ImgComputer3"
        Me.ImgComputer3.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer3.TabIndex = 7
        Me.ImgComputer3.TabStop = False
        '
        'ImgComputer4
        '
        Me.ImgComputer4.Location = New System.Drawing.Point(224, 8)
        Me.ImgComputer4.Name = "ImgComputer4"
        Me.ImgComputer4.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer4.TabIndex = 7
        Me.ImgComputer4.TabStop = False
        '
        'ImgComputer5
        '
        Me.ImgComputer5.Location = New System.Drawing.Point(8, 104)
        Me.ImgComputer5.Name = "ImgComputer5"
        Me.ImgComputer5.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer5.TabIndex = 7
        Me.ImgComputer5.TabStop = False
        '
        'ImgComputer6
        '
        Me.ImgComputer6.Location = New System.Drawing.Point(80, 104)
        Me.ImgComputer6.Name = "ImgComputer6"
        Me.ImgComputer6.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer6.TabIndex = 7
        Me.ImgComputer6.TabStop = False
        '
        'ImgComputer7
        '
        Me.ImgComputer7.Location = New System.Drawing.Point(152, 104)
        Me.ImgComputer7.Name = "ImgComputer7"
        Me.ImgComputer7.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer7.TabIndex = 7
        Me.ImgComputer7.TabStop = False
        '
        'ImgComputer8
        '
        Me.ImgComputer8.Location = New System.Drawing.Point(224, 104)
        Me.ImgComputer8.Name = "ImgComputer8"
        Me.ImgComputer8.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer8.TabIndex = 7
        Me.ImgComputer8.TabStop = False
        '
        'ImgComputer9
        '
        Me.ImgComputer9.Location = New System.Drawing.Point(8, 200)
        Me.ImgComputer9.Name = "ImgComputer9"
        Me.ImgComputer9.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer9.TabIndex = 7
        Me.ImgComputer9.TabStop = False
        '
        'ImgComputer10
        '
        Me.ImgComputer10.Location = New System.Drawing.Point(80, 200)
        Me.ImgComputer10.Name = "ImgComputer10"
        Me.ImgComputer10.Size = New System.Drawing.Size(71, 96)
        Me.ImgComputer10.TabIndex = 9
        Me.ImgComputer10.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "O Υπολογιστής :"
        '
        'LblSynComputer
        '
        Me.LblSynComputer.BackColor = System.Drawing.Color.Transparent
        Me.LblSynComputer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblSynComputer.ForeColor = System.Drawing.Color.ForestGreen
        Me.LblSynComputer.Location = New System.Drawing.Point(120, 24)
        Me.LblSynComputer.Name = "LblSynComputer"
        Me.LblSynComputer.Size = New System.Drawing.Size(64, 16)
        Me.LblSynComputer.TabIndex = 6
        '
        'LblSynPlayer
        '
        Me.LblSynPlayer.BackColor = System.Drawing.Color.Transparent
        Me.LblSynPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblSynPlayer.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblSynPlayer.Location = New System.Drawing.Point(440, 24)
        Me.LblSynPlayer.Name = "LblSynPlayer"
        Me.LblSynPlayer.Size = New System.Drawing.Size(64, 16)
        Me.LblSynPlayer.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New System.Drawing.Point(368, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Εσύ :"
        '
        'PanelPlayer
        '
        Me.PanelPlayer.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PanelPlayer.Controls.AddRange(New System.Windows.Forms.Control() {Me.ImgPlayer12, Me.ImgPlayer11, Me.ImgPlayer1, Me.ImgPlayer2, Me.ImgPlayer3, Me.ImgPlayer4, Me.ImgPlayer5, Me.ImgPlayer6, Me.ImgPlayer7, Me.ImgPlayer8, Me.ImgPlayer9, Me.ImgPlayer10})
        Me.PanelPlayer.Location = New System.Drawing.Point(360, 40)
        Me.PanelPlayer.Name = "PanelPlayer"
        Me.PanelPlayer.Size = New System.Drawing.Size(304, 304)
        Me.PanelPlayer.TabIndex = 9
        '
        'ImgPlayer12
        '
        Me.ImgPlayer12.Location = New System.Drawing.Point(224, 200)
        Me.ImgPlayer12.Name = "ImgPlayer12"
        Me.ImgPlayer12.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer12.TabIndex = 11
        Me.ImgPlayer12.TabStop = False
        '
        'ImgPlayer11
        '
        Me.ImgPlayer11.Location = New System.Drawing.Point(152, 200)
        Me.ImgPlayer11.Name = "ImgPlayer11"
        Me.ImgPlayer11.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer11.TabIndex = 10
        Me.ImgPlayer11.TabStop = False
        '
        'ImgPlayer1
        '
        Me.ImgPlayer1.Location = New System.Drawing.Point(8, 8)
        Me.ImgPlayer1.Name = "ImgPlayer1"
        Me.ImgPlayer1.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer1.TabIndex = 0
        Me.ImgPlayer1.TabStop = False
        '
        'ImgPlayer2
        '
        Me.ImgPlayer2.Location = New System.Drawing.Point(80, 8)
        Me.ImgPlayer2.Name = "ImgPlayer2"
        Me.ImgPlayer2.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer2.TabIndex = 7
        Me.ImgPlayer2.TabStop = False
        '
        'ImgPlayer3
        '
        Me.ImgPlayer3.Location = New System.Drawing.Point(152, 8)
        Me.ImgPlayer3.Name = "ImgPlayer3"
        Me.ImgPlayer3.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer3.TabIndex = 7
        Me.ImgPlayer3.TabStop = False
        '
        'ImgPlayer4
        '
        Me.ImgPlayer4.Location = New System.Drawing.Point(224, 8)
        Me.ImgPlayer4.Name = "ImgPlayer4"
        Me.ImgPlayer4.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer4.TabIndex = 7
        Me.ImgPlayer4.TabStop = False
        '
        'ImgPlayer5
        '
        Me.ImgPlayer5.Location = New System.Drawing.Point(8, 104)
        Me.ImgPlayer5.Name = "ImgPlayer5"
        Me.ImgPlayer5.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer5.TabIndex = 7
        Me.ImgPlayer5.TabStop = False
        '
        'ImgPlayer6
        '
        Me.ImgPlayer6.Location = New System.Drawing.Point(80, 104)
        Me.ImgPlayer6.Name = "ImgPlayer6"
        Me.ImgPlayer6.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer6.TabIndex = 7
        Me.ImgPlayer6.TabStop = False
        '
        'ImgPlayer7
        '
        Me.ImgPlayer7.Location = New System.Drawing.Point(152, 104)
        Me.ImgPlayer7.Name = "ImgPlayer7"
        Me.ImgPlayer7.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer7.TabIndex = 7
        Me.ImgPlayer7.TabStop = False
        '
        'ImgPlayer8
        '
        Me.ImgPlayer8.Location = New System.Drawing.Point(224, 104)
        Me.ImgPlayer8.Name = "ImgPlayer8"
        Me.ImgPlayer8.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer8.TabIndex = 7
        Me.ImgPlayer8.TabStop = False
        '
        'ImgPlayer9
        '
        Me.ImgPlayer9.Location = New System.Drawing.Point(8, 200)
        Me.ImgPlayer9.Name = "ImgPlayer9"
        Me.ImgPlayer9.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer9.TabIndex = 7
        Me.ImgPlayer9.TabStop = False
        '
        'ImgPlayer10
        '
        Me.ImgPlayer10.Location = New System.Drawing.Point(80, 200)
        Me.ImgPlayer10.Name = "ImgPlayer10"
        Me.ImgPlayer10.Size = New System.Drawing.Size(71, 96)
        Me.ImgPlayer10.TabIndex = 9
        Me.ImgPlayer10.TabStop = False
        '
        'LblWinLoose
        '
        Me.LblWinLoose.BackColor = System.Drawing.Color.Transparent
        Me.LblWinLoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblWinLoose.Location = New System.Drawing.Point(184, 8)
        Me.LblWinLoose.Name = "LblWinLoose"
        Me.LblWinLoose.Size = New System.Drawing.Size(128, 24)
        Me.LblWinLoose.TabIndex = 10
        Me.LblWinLoose.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Lavender
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.Location = New System.Drawing.Point(600, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Score:"
        '
        'LblScore
        '
        Me.LblScore.BackColor = System.Drawing.Color.Lavender
        Me.LblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblScore.Location = New System.Drawing.Point(640, 0)
        Me.LblScore.Name = "LblScore"
        Me.LblScore.Size = New System.Drawing.Size(40, 16)
        Me.LblScore.TabIndex = 12
        '
        'StatBar
        '
        Me.StatBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatBar.Dock = System.Windows.Forms.DockStyle.None
        Me.StatBar.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatBar.Location = New System.Drawing.Point(0, 408)
        Me.StatBar.Name = "StatBar"
        Me.StatBar.Size = New System.Drawing.Size(680, 16)
        Me.StatBar.TabIndex = 13
        Me.StatBar.Text = "Νίκος Δημητρίου - 31 Card Game Ver. 2.0   (2001-2004)"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Plum
        Me.ClientSize = New System.Drawing.Size(680, 425)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.StatBar, Me.LblScore, Me.Label3, Me.LblWinLoose, Me.PanelPlayer, Me.Label2, Me.LblSynPlayer, Me.LblSynComputer, Me.Label1, Me.PanelComputer, Me.LCmdStop, Me.LCmdGetCard, Me.LcmdNew, Me.imgFace})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Menu = Me.MnuGame
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "31 - Παιχνίδι με κάρτες"
        Me.PanelComputer.ResumeLayout(False)
        Me.PanelPlayer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
