Imports System.Drawing.Drawing2D

Public Class frmAbout

    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    '******************************************************************
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        ' The gradient is sized to the whole form, so a repainted region continues the one
        ' gold-to-orange sweep.
        Dim brush As New LinearGradientBrush(Me.ClientRectangle, Color.Gold, Color.Orange, LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(brush, e.ClipRectangle)
        brush.Dispose()

    End Sub

End Class
