''' <summary>
''' Drives Form1's theme container and a ChromeButton with synthetic mouse messages through Send,
''' then checks where the form ends up after drags and what state the button is in after enter,
''' press, release, leave and disabling. A drag from (100,10) to (150,40) moves the form by (50,30).
''' The same drag starting at y=40 leaves it where it was, so the draggable band lies above y=40 in
''' container coordinates.
''' </summary>
Public Class ThemeTests

    <Fact>
    Public Sub DraggingTheTitleBandMovesTheFormAndBelowItDoesNot()
        Dim form As Form1 = ShowForm()
        Dim start As Point = form.Location
        Send(form.ChromeThemeContainer1, ButtonDown, 1, 100, 10)
        Send(form.ChromeThemeContainer1, MouseMove, 1, 150, 40)
        Send(form.ChromeThemeContainer1, ButtonUp, 0, 150, 40)
        Assert.Equal(New Point(start.X + 50, start.Y + 30), form.Location)

        Send(form.ChromeThemeContainer1, ButtonDown, 1, 100, 40)
        Send(form.ChromeThemeContainer1, MouseMove, 1, 150, 80)
        Send(form.ChromeThemeContainer1, ButtonUp, 0, 150, 80)
        Assert.Equal(New Point(start.X + 50, start.Y + 30), form.Location)
        form.Close()
    End Sub

    <Fact>
    Public Sub ButtonStateFollowsTheMouseAndIsBlockedWhenDisabled()
        Dim form As Form1 = ShowForm()
        Dim button As _8th_Note.ChromeButton = form.UpdateListBtn
        Send(button, MouseEnter)
        Assert.Equal(_8th_Note.MouseState.Over, button.State)
        Send(button, ButtonDown, 1)
        Assert.Equal(_8th_Note.MouseState.Down, button.State)
        Send(button, ButtonUp)
        Assert.Equal(_8th_Note.MouseState.Over, button.State)
        Send(button, MouseLeave)
        Assert.Equal(_8th_Note.MouseState.None, button.State)
        button.Enabled = False
        Assert.Equal(_8th_Note.MouseState.Block, button.State)
        form.Close()
    End Sub
End Class
