''' <summary>
''' Checks global hotkeys from end to end. Settings give each slot a key and a modifier mask, the
''' started form registers them with the system, and key presses sent through xdotool then move the
''' doors. Clicking a slot button captures a key, which rewrites the settings and the registrations.
''' To test whether the form holds a combination, the tests try to register that same combination
''' under another handle, which the system refuses while the form has it. The key-press tests
''' therefore need an X display with xdotool installed.
''' </summary>
Public Class HotkeyTests
    Inherits FormTest

    Private Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Keys) As Integer
    Private Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
    ''' <summary>
    ''' Fixed owner handle under which IsHeld and the failed-registration test make their own
    ''' registrations.
    ''' </summary>
    Private Shared ReadOnly OtherProgram As New IntPtr(1)

    ''' <summary>Whether the form holds a hotkey: the system lets no one else register it.</summary>
    Private Shared Function IsHeld(modifiers As Integer, key As Keys) As Boolean
        ' RegisterHotKey returns 0 when the combination is already taken. On success the probe is
        ' undone at once, so probing leaves nothing held.
        If RegisterHotKey(OtherProgram, 1, modifiers, key) = 0 Then Return True
        UnregisterHotKey(OtherProgram, 1)
        Return False
    End Function

    Private Shared Sub Press(ParamArray xdotoolArguments As String())
        ' The arguments are joined into one command line, e.g. "keydown ctrl key F6 keyup ctrl".
        ' The form handles the keys asynchronously, so callers still poll with WaitFor.
        Process.Start("xdotool", String.Join(" ", xdotoolArguments)).WaitForExit()
    End Sub

    Private Sub KeyUp(key As Keys)
        ' Raises OnKeyUp on the form itself, with the key and its modifier flags combined in one
        ' KeyData value.
        Raise(Form, "OnKeyUp", New KeyEventArgs(key))
    End Sub

    <Fact>
    Public Sub HotkeysOpenAndCloseTheirSlotsDrive()
        Settings.Hotkey1 = Keys.F5
        Settings.Hotkey6 = Keys.F6
        ' Mask 2 is Ctrl, matching the ctrl held around F6 below. Slots pair up per drive as open
        ' then close, so slot 1 opens D and slot 6 closes the third drive, F.
        Settings.Hotkey6Mod = 2
        Start("D", "E", "F")

        Press("key", "F5")
        Assert.True(WaitFor(Function() Door("D") = "open"))
        Press("keydown", "ctrl", "key", "F6", "keyup", "ctrl")
        Assert.True(WaitFor(Function() Door("F") = "closed"))
        Assert.Equal("", Door("E"))
    End Sub

    <Fact>
    Public Sub ClickingASlotCapturesTheNextKeyWithItsModifiers()
        Settings.Hotkey2 = Keys.F7
        Start("D")

        ' Clicking slot 1's button starts capture, which the button shows as "?".
        Raise(Form.D1CB1, "OnClick")
        Assert.Equal("?", Form.D1CB1.Text)
        ' During capture even other slots' keys are released: slot 2's F7 is free until capture
        ' ends.
        Assert.False(IsHeld(0, Keys.F7))

        KeyUp(Keys.F9 Or Keys.Control Or Keys.Shift)
        ' Ctrl plus Shift gives mask 6 (2 for Ctrl, 4 for Shift), stored in Hotkey1Mod, while the
        ' key part, F9, goes to Hotkey1.
        Assert.Equal({Keys.F9, 6}, {Settings.Hotkey1, CType(Settings.Hotkey1Mod, Keys)})
        Assert.Equal("F9", Form.D1CB1.Text)
        ' Under this Ctrl+Shift mask, the first of slot 1's three modifier labels stays grey and
        ' the other two turn blue.
        Assert.Equal({Color.DimGray, Color.DodgerBlue, Color.DodgerBlue}, {Form.D1P1M1.ForeColor, Form.D1P1M2.ForeColor, Form.D1P1M3.ForeColor})
        Assert.True(IsHeld(6, Keys.F9))
        Assert.True(IsHeld(0, Keys.F7))
    End Sub

    <Fact>
    Public Sub KeyCaptureIgnoresModifiersClearsWithDeleteAndResolvesConflicts()
        Settings.Hotkey1 = Keys.F5
        Start("D", "E")

        Raise(Form.D1CB1, "OnClick")
        ' Windows, Return and menu keys, and bare modifier keys sent with their own flag as a real
        ' press sends them, all leave capture waiting.
        For Each ignored In {Keys.LWin, Keys.RWin, Keys.Return, Keys.Apps, Keys.ControlKey Or Keys.Control, Keys.Menu Or Keys.Alt, Keys.ShiftKey Or Keys.Shift}
            KeyUp(ignored)
        Next
        Assert.Equal("?", Form.D1CB1.Text)
        ' Delete with no modifier clears the slot to None.
        KeyUp(Keys.Delete)
        Assert.Equal(Keys.None, Settings.Hotkey1)
        Assert.Equal("None", Form.D1CB1.Text)

        Raise(Form.D1CB2, "OnClick")
        ' With Ctrl held, Delete is an ordinary key and is stored.
        KeyUp(Keys.Delete Or Keys.Control)
        Assert.Equal({Keys.Delete, 2}, {Settings.Hotkey2, CType(Settings.Hotkey2Mod, Keys)})

        ' D2CB1 is slot 3. Giving it slot 2's Ctrl+Delete clears slot 2.
        Raise(Form.D2CB1, "OnClick")
        KeyUp(Keys.Delete Or Keys.Control)
        Assert.Equal({Keys.Delete, 2}, {Settings.Hotkey3, CType(Settings.Hotkey3Mod, Keys)})
        Assert.Equal({Keys.None, 0}, {Settings.Hotkey2, CType(Settings.Hotkey2Mod, Keys)})
        Assert.Equal("None", Form.D1CB2.Text)
    End Sub

    <Fact>
    Public Sub AFailedRegistrationIsLoggedForASlotWithAKeyOnly()
        ' The test takes F7 itself first, so the form's attempt for slot 1 fails. The Finally
        ' block releases it whatever the outcome.
        Assert.NotEqual(0, RegisterHotKey(OtherProgram, 2, 0, Keys.F7))
        Try
            Settings.Hotkey1 = Keys.F7
            Start("D")

            Assert.Contains(LogLines(), Function(line) line.EndsWith("Unable to define Hotkey #1"))
            ' Slot 2 keeps its default setting, and no failure is expected to be logged for it.
            Assert.DoesNotContain(LogLines(), Function(line) line.EndsWith("Unable to define Hotkey #2"))
        Finally
            UnregisterHotKey(OtherProgram, 2)
        End Try
    End Sub

    <Fact>
    Public Sub HotkeysAreReleasedOnExit()
        Settings.Hotkey1 = Keys.F8
        Start("D")
        Assert.True(IsHeld(0, Keys.F8))

        Form.Close()

        ' Once the form has closed, the probe can register F8 again.
        Assert.False(IsHeld(0, Keys.F8))
    End Sub
End Class
