Option Strict On
Option Explicit On 
Partial Friend Class frmImages
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Constructing this loads both image lists from the form's resources.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
