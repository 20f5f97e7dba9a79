Option Strict On
Option Explicit On 
Partial Friend Class frmImages
    Inherits System.Windows.Forms.Form

    Friend WithEvents ImgLstCardsBack As System.Windows.Forms.ImageList
    Friend WithEvents ImgLstCards As System.Windows.Forms.ImageList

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImages))
        Me.ImgLstCards = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgLstCardsBack = New System.Windows.Forms.ImageList(Me.components)
        '
        'ImgLstCards
        '
        Me.ImgLstCards.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgLstCards.ImageSize = New System.Drawing.Size(71, 96)
        Me.ImgLstCards.ImageStream = CType(resources.GetObject("ImgLstCards.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLstCards.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImgLstCardsBack
        '
        Me.ImgLstCardsBack.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgLstCardsBack.ImageSize = New System.Drawing.Size(71, 96)
        Me.ImgLstCardsBack.ImageStream = CType(resources.GetObject("ImgLstCardsBack.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLstCardsBack.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmImages
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(256, 197)
        Me.Name = "frmImages"
        Me.Text = "frmImages"

    End Sub

End Class
