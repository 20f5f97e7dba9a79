''' <summary>
''' Drives one button through its protected mouse handlers with Raise, without a form, and records
''' each StatusButtonChanged value. Hovering must grow the button and make it bold, and leaving must
''' undo both. Only left-button presses and releases may change its status or colour.
''' </summary>
Public Class LightButtonTests

    <Fact>
    Public Sub HoverEnlargesAndBoldsThenLeaveRestores()
        Dim button As New LightButton.LightButton
        button.Enlarge = True
        button.EnlargePercent = "10"
        button.Location = New Point(50, 50)
        Dim statuses As New List(Of LightButton.LightButton.StatusButtonEnum)
        AddHandler button.StatusButtonChanged, Sub(s) statuses.Add(s)

        Raise(button, "OnMouseEnter", EventArgs.Empty)
        ' From 96 by 24 at 50, 50, each side moves out 10 pixels, giving 116 by 44 at 40, 40
        ' around the same centre.
        Assert.Equal(New Rectangle(40, 40, 116, 44), button.Bounds)
        Assert.True(button.Font.Bold)

        Raise(button, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(New Rectangle(50, 50, 96, 24), button.Bounds)
        Assert.False(button.Font.Bold)
        Assert.Equal("StatusOver StatusLeave", String.Join(" ", statuses))
    End Sub

    <Fact>
    Public Sub OnlyTheLeftButtonPressesAndReleases()
        Dim button As New LightButton.LightButton
        Dim statuses As New List(Of LightButton.LightButton.StatusButtonEnum)
        AddHandler button.StatusButtonChanged, Sub(s) statuses.Add(s)
        Raise(button, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Raise(button, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Raise(button, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(Color.Blue, button.BackColor)
        Raise(button, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("StatusDown StatusUp", String.Join(" ", statuses))
    End Sub

End Class
