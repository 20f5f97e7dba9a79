''' <summary>
''' Options dialog that shows and edits the shared ActionIfEqual value through three radio buttons,
''' one per ActionIfEqualEnum member.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub LbtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the radio button matching the current ActionIfEqual. Setting Checked also raises the
    ''' CheckedChanged handler below, which writes the same value back. Any other value leaves all
    ''' three buttons unchecked.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case ActionIfEqual
            Case ActionIfEqualEnum.InEqualWinsComputer
                RdWinsComputer.Checked = True
            Case ActionIfEqualEnum.InEqualWinsPlayer
                RdWinsPlayer.Checked = True
            Case ActionIfEqualEnum.InEqualWinsNoOne
                RdWinsNoOne.Checked = True
        End Select
    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdWinsComputer.CheckedChanged, RdWinsNoOne.CheckedChanged, RdWinsPlayer.CheckedChanged
        ' One handler serves all three buttons and tells them apart by the late-bound control
        ' name, so renaming a button in the designer stops its case from matching. An unmatched
        ' name changes nothing.
        Select Case sender.name
            Case "RdWinsComputer"
                ActionIfEqual = ActionIfEqualEnum.InEqualWinsComputer
            Case "RdWinsPlayer"
                ActionIfEqual = ActionIfEqualEnum.InEqualWinsPlayer
            Case "RdWinsNoOne"
                ActionIfEqual = ActionIfEqualEnum.InEqualWinsNoOne
        End Select
    End Sub

End Class
