''' <summary>
''' Checks window behaviour: options that take effect at once and persist, hiding to the tray and
''' coming back, the tray's About item, the three ways to exit, and hover effects. Exit tests run
''' the real application loop around the started form, with a watchdog so a loop that never ends
''' fails the test instead of hanging it. Settings are read back with Reload to prove they were
''' written, not just held in memory.
''' </summary>
Public Class WindowTests
    Inherits FormTest

    <Fact>
    Public Sub OptionsAreSavedAndShownAtTheNextStart()
        Start()
        ' CheckBox2 sets TopMost and CheckBox3 shows the tray icon while the window is visible.
        ' Both apply as soon as they are toggled.
        Form.CheckBox2.Checked = True
        Form.CheckBox3.Checked = False
        Assert.True(Form.TopMost)
        Assert.False(Form.NotifyIcon.Visible)
        Form.CheckBox3.Checked = True
        Assert.True(Form.NotifyIcon.Visible)
        Form.CheckBox3.Checked = False
        Form.CheckBox1.Checked = True
        Form.Close()

        ' Reload discards in-memory values and reads what Close saved.
        Settings.Reload()
        ' Starting minimized hangs inside Mono, so that option is only read back.
        Assert.True(Settings.LoadDVDAMinimized)
        ' Cleared before the second start, so the form opens normally and CheckBox1 is expected
        ' unchecked.
        Settings.LoadDVDAMinimized = False
        Start()

        Assert.Equal({False, True, False}, {Form.CheckBox1.Checked, Form.CheckBox2.Checked, Form.CheckBox3.Checked})
        Assert.True(Form.TopMost)
        Assert.False(Form.NotifyIcon.Visible)
    End Sub

    <Fact>
    Public Sub MinimizesToTheTrayAndBack()
        Start()
        Form.CheckBox3.Checked = False

        ' BTN2 hides the window to the tray, and the icon shows even with CheckBox3 off.
        Raise(Form.BTN2, "OnClick")
        Assert.False(Form.Visible)
        Assert.True(Form.NotifyIcon.Visible)
        Assert.Equal("Open Doctor Tray", Form.TSPopen.Text)

        ' A left double click restores the window, and with CheckBox3 off the icon hides again.
        ' TSPopen's text follows the state each time.
        Raise(Form.NotifyIcon, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(Form.Visible)
        Assert.False(Form.NotifyIcon.Visible)
        Assert.Equal("Minimize Doctor Tray", Form.TSPopen.Text)

        ' TSPopen toggles in both directions.
        Form.TSPopen.PerformClick()
        Assert.False(Form.Visible)
        Form.TSPopen.PerformClick()
        Assert.True(Form.Visible)
        Assert.Equal("Minimize Doctor Tray", Form.TSPopen.Text)
    End Sub

    <Fact>
    Public Sub TrayAboutSelectsTheAboutTabAndBringsTheWindowBack()
        Start()
        Raise(Form.BTN2, "OnClick")

        Form.TSPabout.PerformClick()

        Assert.Same(Form.AboutTab, Form.TabControl.SelectedTab)
        Assert.True(Form.Visible)
    End Sub

    <Theory>
    <InlineData("close button")>
    <InlineData("tray Exit")>
    <InlineData("window closed")>
    Public Sub ExitEndsTheProgramAndSavesTheSettings(way As String)
        Start()
        Form.CheckBox2.Checked = True

        Dim ended = RunsUntilItEnds(Sub()
                                        Select Case way
                                            Case "close button" : Raise(Form.BTN1, "OnClick")
                                            Case "tray Exit" : Form.TSPexit.PerformClick()
                                            Case "window closed" : Form.Close()
                                        End Select
                                    End Sub)

        Assert.True(ended)
        Settings.Reload()
        Assert.True(Settings.AlwaysOnTop)
    End Sub

    ''' <summary>Runs the program's application around the started form, and acts once its loop runs.</summary>
    Private Function RunsUntilItEnds(action As Action) As Boolean
        Dim ended = True
        ' The timers tick only once Run is pumping messages, so the exit action happens inside the
        ' real loop. The act timer stops first so the action runs once.
        Dim act As New Timer With {.Interval = 1, .Enabled = True}
        Dim watchdog As New Timer With {.Interval = 5000, .Enabled = True}
        AddHandler act.Tick, Sub()
                                 act.Stop()
                                 action()
                             End Sub
        ' After five seconds the watchdog marks failure and disposes the form so that Run can
        ' return.
        AddHandler watchdog.Tick, Sub()
                                      ended = False
                                      Form.Dispose()
                                  End Sub
        Global.Dvda.My.MyProject.Application.Run(New String() {})
        ' The timers are disposed so they cannot tick in later tests.
        act.Dispose()
        watchdog.Dispose()
        Return ended
    End Function

    <Fact>
    Public Sub HoverChangesImagesColoursAndTheTitle()
        Start("D")
        Dim blue = Color.DodgerBlue.ToArgb()

        Raise(Form.BTN1, "OnMouseEnter")
        Raise(Form.BTN2, "OnMouseEnter")
        ' Pixel (10,10) samples the button image: blue on hover, another colour after leaving.
        Assert.Equal(blue, DirectCast(Form.BTN1.Image, Bitmap).GetPixel(10, 10).ToArgb())
        Assert.Equal(blue, DirectCast(Form.BTN2.Image, Bitmap).GetPixel(10, 10).ToArgb())
        Raise(Form.BTN1, "OnMouseLeave")
        Raise(Form.BTN2, "OnMouseLeave")
        Assert.NotEqual(blue, DirectCast(Form.BTN1.Image, Bitmap).GetPixel(10, 10).ToArgb())
        Assert.NotEqual(blue, DirectCast(Form.BTN2.Image, Bitmap).GetPixel(10, 10).ToArgb())

        Raise(Form.DonateButton, "OnMouseEnter")
        ' On hover the donate image widens from 110 to 125 and moves from (143,62) to (136,59), so
        ' its horizontal centre stays near 198.
        Assert.Equal(New Point(136, 59), Form.DonateButton.Location)
        Assert.Equal(125, Form.DonateButton.Image.Width)
        Raise(Form.DonateButton, "OnMouseLeave")
        Assert.Equal(New Point(143, 62), Form.DonateButton.Location)
        Assert.Equal(110, Form.DonateButton.Image.Width)

        Raise(Form.D1CB1, "OnMouseEnter")
        Raise(Form.WebLink, "OnMouseEnter")
        ' Slot buttons turn blue on hover, while the web link does the opposite: blue at rest and
        ' grey on hover.
        Assert.Equal(Color.DodgerBlue, Form.D1CB1.ForeColor)
        Assert.Equal(Color.DimGray, Form.WebLink.ForeColor)
        Raise(Form.D1CB1, "OnMouseLeave")
        Raise(Form.WebLink, "OnMouseLeave")
        Assert.Equal(Color.DimGray, Form.D1CB1.ForeColor)
        Assert.Equal(Color.DodgerBlue, Form.WebLink.ForeColor)

        Raise(Form.TitleArea, "OnMouseHover")
        ' Hovering the title shows TitleSmile, and leaving hides it.
        Assert.True(Form.TitleSmile.Visible)
        Raise(Form.TitleArea, "OnMouseLeave")
        Assert.False(Form.TitleSmile.Visible)
    End Sub
End Class
