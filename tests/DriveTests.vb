''' <summary>
''' Checks that each drive's controls act on that drive alone: buttons on its tab, its Open and
''' Close items in the tray menu, and its tray entry. Each test starts the form with some drive
''' letters, clicks controls, then reads back each drive's door: "open", "closed", or "" when
''' nothing was recorded.
''' </summary>
Public Class DriveTests
    Inherits FormTest

    <Fact>
    Public Sub DriveTabButtonsOpenAndCloseThatDriveOnly()
        Start("D", "E")

        ' A button is clicked on its own tab, as a user does.
        Form.TabControl.SelectedTab = Form.Drive2
        ' Drive2 is the second letter given, E. Its B0 button opens the door and B1 closes it.
        Form.D2B0.PerformClick()
        Assert.Equal("open", Door("E"))
        ' D was never touched, so its door reads "" rather than "closed".
        Assert.Equal("", Door("D"))
        Form.D2B1.PerformClick()
        Assert.Equal("closed", Door("E"))
        Form.TabControl.SelectedTab = Form.Drive1
        Form.D1B0.PerformClick()
        Assert.Equal("open", Door("D"))
        Assert.Equal("closed", Door("E"))
    End Sub

    <Fact>
    Public Sub TrayMenuOpensAndClosesThatDriveOnly()
        Start("D", "E", "F")

        ' Tray items are numbered in drive order, so MI3 acts on the third letter, F.
        Form.OpenToolStripMI3.PerformClick()
        Assert.Equal("open", Door("F"))
        Form.CloseToolStripMI3.PerformClick()
        Assert.Equal("closed", Door("F"))
        Form.OpenToolStripMI1.PerformClick()
        Assert.Equal("open", Door("D"))
        Assert.Equal("", Door("E"))
        Assert.Equal("closed", Door("F"))
    End Sub

    <Fact>
    Public Sub TrayDriveItemSelectsItsTabAndBringsTheWindowBack()
        Start("D", "E")
        Raise(Form.BTN2, "OnClick")

        Form.TSPdrive2.PerformClick()

        Assert.Same(Form.Drive2, Form.TabControl.SelectedTab)
        Assert.True(Form.Visible)
    End Sub
End Class
