Public Class frmIntro
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmIntro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Esc ends the program; any other key goes on to the main window.
        If e.KeyCode = Keys.Escape Then EscapedIntro = True
        Me.Close()
    End Sub

    Private Sub frmIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, LblTitle.Click
        Me.Close()
    End Sub

End Class
