''' <summary>
''' Exercises the theme controls through the Ui helpers, both alone and inside the Login and
''' ChatRoom forms. It checks when the check box toggles and raises CheckedChanged, that the slots
''' of a control box minimize, maximize, restore and close only their own form, and that the
''' container moves its form by the title bar and resizes it by an edge no smaller than MinimumSize.
''' </summary>
Public Class ThemeTests
    Inherits Ui

    <Fact>
    Public Sub CheckBoxTogglesOnlyWhileEnabledAndReportsEveryChange()
        Dim box As New QuaroToCheckBox()
        Dim changes As Integer = 0
        AddHandler box.CheckedChanged, Sub(sender) changes += 1
        Click(box)
        Assert.True(box.Checked)
        ' Setting the value the box already has raises nothing, so the count stays at 1.
        box.Checked = True
        Assert.Equal(1, changes)
        box.Checked = False
        Assert.Equal(2, changes)
        box.Enabled = False
        Click(box)
        Assert.False(box.Checked)
        Assert.Equal(2, changes)
    End Sub

    <Fact>
    Public Sub EachControlBoxActsOnItsOwnForm()
        Dim login As New Login(), chat As New ChatRoom()
        Dim box As QuaroToControlBox = login.QuaroToControlBox1
        ' An x of 1 falls in the leftmost slot, which minimizes; Width \ 2 falls in the middle
        ' slot, which toggles maximize and restore.
        Click(box, 1)
        Assert.Equal(FormWindowState.Minimized, login.WindowState)
        Click(box, box.Width \ 2)
        Assert.Equal(FormWindowState.Maximized, login.WindowState)
        Click(box, box.Width \ 2)
        Assert.Equal(FormWindowState.Normal, login.WindowState)
        Assert.Equal(FormWindowState.Normal, chat.WindowState)

        login.Show()
        chat.Show()
        Click(chat.QuaroToCloseControlBox1)
        Assert.True(chat.IsDisposed)
        Assert.False(login.IsDisposed)
        ' Width - 1 falls in the rightmost slot, which is close.
        Click(box, box.Width - 1)
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub ContainerMovesByItsTitleBarAndResizesNoSmallerThanMinimumSize()
        Dim login As New Login()
        login.Show()
        Dim frame As QuaroToThemeContainer = login.QuaroToThemeContainer1
        Dim start As Rectangle = login.Bounds
        ' The point (100, 10) lies inside the 24 pixel title bar and away from every edge, so the
        ' drag moves the form by (30, 20).
        Mouse(frame, "OnMouseDown", 100, 10)
        Mouse(frame, "OnMouseMove", 130, 30)
        Mouse(frame, "OnMouseUp", 130, 30)
        Assert.Equal(New Point(start.X + 30, start.Y + 20), login.Location)

        start = login.Bounds
        ' An x of 1 is inside the left edge band, and a drag of 999 pixels to the right is clamped
        ' to MinimumSize while the right edge stays put.
        Mouse(frame, "OnMouseDown", 1, 50)
        Mouse(frame, "OnMouseMove", 1000, 50)
        Mouse(frame, "OnMouseUp", 1000, 50)
        Assert.Equal(login.MinimumSize.Width, login.Width)
        Assert.Equal(start.Right, login.Right)
        ' FitForm keeps the docked container the same size as the client area after the resize.
        Assert.Equal(login.ClientSize, frame.Size)
    End Sub
End Class
