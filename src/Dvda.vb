''' <summary>
''' Ejects and closes up to three optical drive trays, from on-screen buttons, tray-icon menu items
''' or system-wide hotkeys, and keeps a short on-screen log. On load, DetectCD fills CDDrivesLetters
''' and CDDrivesFound and removes the tabs and menu items of absent drives. ToggleHotKeys then
''' registers two hotkeys per found drive, and WndProc turns WM_HOTKEY messages back into DoCD
''' calls. Clicking a hotkey label starts a capture: the hotkeys are released, the next qualifying
''' KeyUp is stored in My.Settings, ResolveConflicts clears duplicates, and the hotkeys are
''' registered again. MinimizeToTray and RestoreFromTray switch between the hidden tray state and
''' the visible form, tracked by Minimized.
''' </summary>
Public Class Dvda

    ''' <summary>
    ''' ANSI entry point of the MCI string interface; DoCD is its only caller and ignores both the
    ''' returned text and the error code.
    ''' </summary>
    Public Declare Function MciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer
    ''' <summary>
    ''' Caps how many CD drives get a tab, a menu item and hotkeys; DetectCD ignores any drive
    ''' beyond the third.
    ''' </summary>
    Private Const SupportedCDDrives As Byte = 3
    ''' <summary>
    ''' Stride of SDEC's second pass: it keeps one character from each block of eight.
    ''' </summary>
    Private Const NoiseFactor As Byte = 8
    Private Const Secondary As Byte = 11
    ''' <summary>
    ''' Index 0 is the idle/unset colour and index 1 the highlight; Bol results index straight into
    ''' it.
    ''' </summary>
    Private ColorScheme() As System.Drawing.Color = {Color.DimGray, Color.DodgerBlue}
    ''' <summary>
    ''' Ids passed to RegisterHotKey, two per drive: even indices open a tray, odd ones close it.
    ''' Only indices 0 to 5 are used, and they are filled only when ToggleHotKeys registers them.
    ''' </summary>
    Private HotKeyID(6) As Short
    Private Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As System.Windows.Forms.Keys) As Integer
    Private Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
    Private Const WM_HOTKEY = &H312
    ''' <summary>
    ''' Indexed from 1 to 3 in detection order, because DetectCD increments the count before
    ''' storing; index 0 is never written.
    ''' </summary>
    Private CDDrivesLetters(3) As Char
    ''' <summary>
    ''' Set only by DetectCD. ToggleHotKeys registers and unregisters by this count, so it must not
    ''' change while hotkeys are registered.
    ''' </summary>
    Private CDDrivesFound As Byte
    Private Minimized As Boolean
    Private DonateButtonPosition As Point
    Private LogLabelPosition As Point
    ''' <summary>
    ''' 0 when idle, otherwise the hotkey slot (1 to 6) whose next key press is being captured.
    ''' </summary>
    Private KeyDetectionInProgress As Byte
    ''' <summary>
    ''' Shared loop counter for FadeForm and the DoMods loops; a method looping on it must not call
    ''' another that also loops on it.
    ''' </summary>
    Private MyLoop As Byte

#Region " SDEC "
    ''' <summary>
    ''' Turns an encoded literal into text in two passes. The last input character sets a period,
    ''' each other character is shifted by its index within that period, and the result is then
    ''' thinned to every eighth character with a start offset that moves by one each step. Input
    ''' must be non-empty.
    ''' </summary>
    Private Function SDEC(ByVal Input As String) As String
        Dim Pass As Byte
        Const Key As Byte = 16
        Const Offset As Byte = 11
        Dim Work As String = Input
        Dim Output As String = ""
        ' Period is the last character's code minus 27; a last character of code 31, for instance,
        ' gives a period of 4.
        Dim Period As Integer = Asc(Work.Chars(Work.Length - 1)) - Key - Offset : Dim Index As Integer
        For Index = 0 To Work.Length - 2
            ' Mod binds tighter than + and -, so a character of code 70 at index 5 with period 4
            ' becomes 70 - 1 + 11 = 80.
            Output += Chr(Asc(Work.Chars(Index)) - Index Mod Period + Offset)
        Next
        Work = Output : Output = "" : Pass = 0
        ' CInt rounds half to even, so 20 characters give 20/8 - 1 = 1.5, rounded to 2, and three
        ' picks at indices 0, 9 and 18; 12 characters give 0.5, rounded to 0, and a single pick.
        For Index = 0 To CInt(Work.Length / NoiseFactor - 1)
            ' The offset Pass cycles 0 to 7, so pick i reads index 9i while i is below 8.
            Output += Work.Chars((Index * NoiseFactor) + Pass)
            Pass += 1 : If Pass = NoiseFactor Then Pass = 0
        Next
        Return Output
    End Function
#End Region

    ''' <summary>
    ''' Maps a condition to 0 or 1 so it can index ColorScheme. Callers pass integer bit tests,
    ''' which convert to True when nonzero.
    ''' </summary>
    Private Function Bol(ByRef BooleanExp As Boolean) As Byte
        If BooleanExp Then Return 1 Else Return 0
    End Function

    Private Function BolInv(ByRef BooleanExp As Boolean) As Byte
        If BooleanExp Then Return 0 Else Return 1
    End Function

    ''' <summary>
    ''' Steps Opacity through four values instead of animating smoothly. The shared MyLoop counter
    ''' takes the values 0, 33, 66 and 99.
    ''' </summary>
    Private Sub FadeForm(ByVal FadeIn As Boolean)
        For MyLoop = 0 To 99 Step 33
            ' Fading in gives (0 + MyLoop)/100, that is 0, 0.33, 0.66, 0.99. Fading out gives (99
            ' - MyLoop)/100, that is 0.99, 0.66, 0.33, 0. Refresh repaints each step before the
            ' next.
            Opacity = (99 * BolInv(FadeIn) + ((-1) ^ BolInv(FadeIn)) * MyLoop) / 100
            Refresh()
        Next MyLoop
    End Sub

    ''' <summary>
    ''' Startup order matters: the log and link texts come first, then drive detection, then the
    ''' window state, then hotkey registration, and last the settings are copied into the controls.
    ''' </summary>
    Private Sub DVDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The link captions are kept encoded in the source and decoded by SDEC at startup.
        WebLink.Text = SDEC("=.FYA@G:SaG>QGTM6Ha-2@2TYAOdW9D,<DJNZKDYYR51.dN5DUIL=Y" & ChrW(21) & "O)AJP-BDKm0*XD5@LAeB0<>;<T[e8-2M[8\+[5M0EL3TGkPMX?ZZ08""JS!")
        AboutWebLink.Text = SDEC("=EVY8M6J.^T@>W8HOMaB?7=/YRVaD2+R:92(Z;*,@K*>Na1U63Y/RR" & ChrW(21) & "AG>.D(T8HiLISSWLO-dA<N4/HUBa<QQL7V:PZ3RIU-X=CgJX;" & ChrW(28))
        MakeLogEntry("DVDA Initialized")
        MakeLogEntry("Detected " & My.Computer.Info.OSFullName & " " & Environment.OSVersion.ServicePack.ToString)
        ' Runs before ToggleHotKeys and before any tab or menu text is used, because it removes
        ' the pages and items of missing drives.
        DetectCD()

        ' A minimized start hides the form and turns off ShowInTaskbar; RestoreFromTray later
        ' switches it back on and re-registers the hotkeys.
        If My.Settings.LoadDVDAMinimized = True Then
            CheckBox1.Checked = True
            WindowState = FormWindowState.Minimized
            ShowInTaskbar = False
            MinimizeToTray()
        Else
            CheckBox1.Checked = False
            ShowInTaskbar = True
            If My.Settings.AlwaysInTray = True Then
                NotifyIcon.Visible = True
            End If
        End If
        ' Must come after DetectCD, because registration depends on CDDrivesFound, and after
        ' ShowInTaskbar is set, because changing it recreates the window handle.
        ToggleHotKeys(True)

        CheckBox3.Checked = My.Settings.AlwaysInTray
        CheckBox2.Checked = My.Settings.AlwaysOnTop
        TopMost = CheckBox2.Checked
        ' Each label shows its slot's key name, for example "F9" or "None" for an empty slot.
        D1CB1.Text = My.Settings.Hotkey1.ToString
        D1CB2.Text = My.Settings.Hotkey2.ToString
        D2CB1.Text = My.Settings.Hotkey3.ToString
        D2CB2.Text = My.Settings.Hotkey4.ToString
        D3CB1.Text = My.Settings.Hotkey5.ToString
        D3CB2.Text = My.Settings.Hotkey6.ToString

        ' Colours every slot's modifier labels from the stored modifier bits.
        For MyLoop = 1 To 6
            DoMods(MyLoop)
        Next

    End Sub

    ''' <summary>
    ''' Releases the capture state, persists all settings changed during the session, removes the
    ''' tray icon, then frees the hotkeys on the form's handle.
    ''' </summary>
    Private Sub DVDA_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If KeyDetectionInProgress Then
            KeyDetectionInProgress = 0
        End If
        My.Settings.Save()
        NotifyIcon.Dispose()
        ToggleHotKeys(False)
    End Sub

    ''' <summary>
    ''' Newest entries go to the top of the list.
    ''' </summary>
    Private Sub MakeLogEntry(ByVal Entry As String)
        Log.Items.Insert(0, "[" & DateTime.Now.ToString & "] " & Entry)
        ' Once the list holds more than six entries, LogLabel is moved to a fixed position.
        If Log.Items.Count > 6 Then
            LogLabelPosition.Y = 104
            LogLabelPosition.X = 246
            LogLabel.Location = LogLabelPosition
        End If
    End Sub

    ''' <summary>
    ''' Fades out before hiding, and always shows the tray icon, whatever AlwaysInTray says, so the
    ''' form can be reopened from the tray.
    ''' </summary>
    Private Sub MinimizeToTray()
        FadeForm(False)
        Hide()
        TSPopen.Text = "Open Doctor Tray"
        ' The tray icon is the only way back to the form while it is hidden.
        NotifyIcon.Visible = True
        Minimized = True
    End Sub

    ''' <summary>
    ''' Reverses MinimizeToTray; the tray icon stays only if AlwaysInTray is set.
    ''' </summary>
    Private Sub RestoreFromTray()
        NotifyIcon.Visible = My.Settings.AlwaysInTray
        TSPopen.Text = "Minimize Doctor Tray"
        ' After a minimized start ShowInTaskbar is False, and turning it on recreates the window
        ' handle, so the hotkeys are released from the old handle and registered on the new one.
        If Not ShowInTaskbar Then ToggleHotKeys(False) : ShowInTaskbar = True : ToggleHotKeys(True)
        ' The window state is restored before Show so the form does not reappear minimized after a
        ' minimized start.
        WindowState = FormWindowState.Normal
        Show()
        Focus()
        FadeForm(True)
        Minimized = False
    End Sub

    ''' <summary>
    ''' Walks all drives in system order and gives each CD-ROM drive, up to three, a tab, a
    ''' context-menu item and a slot in CDDrivesLetters. Then it removes the UI for unused slots
    ''' from the highest index down, so earlier indices stay valid.
    ''' </summary>
    Private Sub DetectCD()
        Dim MyDrives() As IO.DriveInfo = IO.DriveInfo.GetDrives()
        ' Reset so that a repeat call counts from scratch.
        CDDrivesFound = 0
        For Each MyDrive As IO.DriveInfo In MyDrives
            If MyDrive.DriveType = IO.DriveType.CDRom Then
                If CDDrivesFound < SupportedCDDrives Then
                    ' The count before the increment is the zero-based tab index, so the first
                    ' drive found names tab 0.
                    TabControl.TabPages.Item(CDDrivesFound).Text = "Drive " & MyDrive.Name.Chars(0)
                    ' Drive items start at index 2 of the context menu.
                    ContextMenu.Items.Item(CDDrivesFound + 2).Text = "Drive " & MyDrive.Name.Chars(0)
                    ' Incremented before the letter is stored, which keeps CDDrivesLetters
                    ' 1-based.
                    CDDrivesFound += 1
                    CDDrivesLetters(CDDrivesFound) = MyDrive.Name.Chars(0)
                    MakeLogEntry(String.Format("Found a compatible CD drive @ {0}", MyDrive.Name))
                End If
            End If
        Next

        ' Removal goes from page 2 down to page 0, so each removal leaves the lower indices
        ' unchanged.
        If CDDrivesFound < SupportedCDDrives Then
            TabControl.TabPages.Remove(TabControl.TabPages.Item(2))
            ContextMenu.Items.Remove(TSPdrive3)
        End If

        If CDDrivesFound < 2 Then
            TabControl.TabPages.Remove(TabControl.TabPages.Item(1))
            ContextMenu.Items.Remove(TSPdrive2)
        End If

        If CDDrivesFound < 1 Then
            TabControl.TabPages.Remove(TabControl.TabPages.Item(0))
            ContextMenu.Items.Remove(TSPdrive1)
            MakeLogEntry("DVDA was unable to find a compatible drive")
        Else
            ' After the unused drive pages are gone, index CDDrivesFound is the page directly
            ' after the remaining drive pages. With one drive, page 2 is removed, then page 1,
            ' then the page that has slid into index 1. That page is kept only when no drive was
            ' found.
            TabControl.TabPages.Remove(TabControl.TabPages.Item(CDDrivesFound))
        End If

        TabControl.Visible = True
    End Sub

    ''' <summary>
    ''' Sends an MCI "set" command addressed to the drive letter: a Toggle above 0 opens the door, 0
    ''' closes it.
    ''' </summary>
    Private Sub DoCD(ByVal Toggle As Byte, ByVal Drive As Char)
        Dim AudioCommand As String = "set CDAudio!" & Drive & ": door "
        If Toggle > 0 Then AudioCommand = AudioCommand & "open" Else AudioCommand = AudioCommand & "closed"
        ' Neither the reply buffer nor the result code is read; the return length of 0 keeps MCI
        ' from writing into the buffer.
        Dim Result As String = "0&"
        ' A null callback window means MCI sends no completion message.
        MciSendString(AudioCommand, Result, 0, 0)
    End Sub

    ''' <summary>
    ''' Decodes the action and the drive from the control name: character 1 is the drive number and
    ''' character 3 is 0 for open or 1 for close.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1B0.Click, _
                                                                                                 D1B1.Click, _
                                                                                                 D2B0.Click, _
                                                                                                 D2B1.Click, _
                                                                                                 D3B0.Click, _
                                                                                                 D3B1.Click
        ' The Boolean comparison converts to Byte 255 when True, so a name such as D2B0 opens
        ' drive 2 and D2B1 (comparison False, 0) closes it.
        DoCD(sender.name(3) = "0", CDDrivesLetters(CByte(sender.name(1).ToString)))
    End Sub

    ''' <summary>
    ''' Both link labels open the same target.
    ''' </summary>
    Private Sub WebLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebLink.Click, _
                                                                                                  AboutWebLink.Click
        ' The target is decoded by SDEC at click time and handed to the shell.
        Process.Start(SDEC("]=02=VM.@m*D@79+C9lAU7<D53>gR.MX:CI30@CJ0O;W6$70VGLJXG(4C3F=:>IopVEA\" & _
        "NVE:oXT8F/R@P%=>A>NURL^JNGB-3Z/^DS3:A7+9e)>O[MHX-dJ?V7-;-L\dWHXMB;RIj[,<6E7]'j19" _
        & "CO7K9[d6DHD@JY>e1AVC9;/9]A5K:HA?;iEL(<OAF:$ZJQ-ASI<JeX>Y67-U[b5NGX< "))
    End Sub

    Private Sub BTN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN1.Click
        Application.Exit()
    End Sub

    Private Sub BTN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN2.Click
        MinimizeToTray()
    End Sub

    ''' <summary>
    ''' Character 15 of the names OpenToolStripMI1 to OpenToolStripMI3 is the drive number, which
    ''' indexes the 1-based CDDrivesLetters.
    ''' </summary>
    Private Sub OpenToolStripMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMI1.Click, _
                                                                                                          OpenToolStripMI2.Click, _
                                                                                                          OpenToolStripMI3.Click
        DoCD(1, CDDrivesLetters(CByte(sender.name(15).ToString)))
    End Sub

    Private Sub CloseToolStripMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMI1.Click, _
                                                                                                           CloseToolStripMI2.Click, _
                                                                                                           CloseToolStripMI3.Click
        ' The close items' names are one character longer than the open items', so the drive digit
        ' is at index 16.
        DoCD(0, CDDrivesLetters(CByte(sender.name(16).ToString)))
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon toggles between the visible form and the hidden tray state.
    ''' </summary>
    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        If Minimized Then RestoreFromTray() Else MinimizeToTray()
    End Sub

    ''' <summary>
    ''' Registers or unregisters the hotkey pair of each found drive on the current window handle.
    ''' Unregistering uses the same drive-count tests, so CDDrivesFound and the handle must be
    ''' unchanged between the two calls.
    ''' </summary>
    Private Sub ToggleHotKeys(ByVal Active As Boolean)
        If Active Then
            If CDDrivesFound > 0 Then
                HotKeyID(0) = 100
                ' The modifier bits stored in settings (Alt 1, Control 2, Shift 4) match the Win32
                ' MOD_ALT, MOD_CONTROL and MOD_SHIFT flags, so they pass straight through.
                ' RegisterHotKey returns 0 on failure.
                If RegisterHotKey(Handle, HotKeyID(0), My.Settings.Hotkey1Mod, My.Settings.Hotkey1) = 0 Then
                    ' An empty slot (Keys.None) also fails to register; that failure is expected
                    ' and not logged.
                    If My.Settings.Hotkey1 <> Keys.None Then
                        MakeLogEntry("Unable to define Hotkey #1")
                    End If
                End If
                HotKeyID(1) = 200
                If RegisterHotKey(Handle, HotKeyID(1), My.Settings.Hotkey2Mod, My.Settings.Hotkey2) = 0 Then
                    If My.Settings.Hotkey2 <> Keys.None Then
                        MakeLogEntry("Unable to define Hotkey #2")
                    End If
                End If
            End If

            If CDDrivesFound > 1 Then
                HotKeyID(2) = 300
                If RegisterHotKey(Handle, HotKeyID(2), My.Settings.Hotkey3Mod, My.Settings.Hotkey3) = 0 Then
                    If My.Settings.Hotkey3 <> Keys.None Then
                        MakeLogEntry("Unable to define Hotkey #3")
                    End If
                End If
                HotKeyID(3) = 400
                If RegisterHotKey(Handle, HotKeyID(3), My.Settings.Hotkey4Mod, My.Settings.Hotkey4) = 0 Then
                    If My.Settings.Hotkey4 <> Keys.None Then
                        MakeLogEntry("Unable to define Hotkey #4")
                    End If
                End If
            End If

            If CDDrivesFound > 2 Then
                HotKeyID(4) = 500
                If RegisterHotKey(Handle, HotKeyID(4), My.Settings.Hotkey5Mod, My.Settings.Hotkey5) = 0 Then
                    If My.Settings.Hotkey5 <> Keys.None Then
                        MakeLogEntry("Unable to define Hotkey #5")
                    End If
                End If
                HotKeyID(5) = 600
                If RegisterHotKey(Handle, HotKeyID(5), My.Settings.Hotkey6Mod, My.Settings.Hotkey6) = 0 Then
                    If My.Settings.Hotkey6 <> Keys.None Then
                        MakeLogEntry("Unable to define Hotkey #6")
                    End If
                End If
            End If
        Else
            ' Unregistering an id that was never registered only fails, and the result is not
            ' checked.
            If CDDrivesFound > 0 Then
                UnregisterHotKey(Handle, HotKeyID(0))
                UnregisterHotKey(Handle, HotKeyID(1))
            End If
            If CDDrivesFound > 1 Then
                UnregisterHotKey(Handle, HotKeyID(2))
                UnregisterHotKey(Handle, HotKeyID(3))
            End If
            If CDDrivesFound > 2 Then
                UnregisterHotKey(Handle, HotKeyID(4))
                UnregisterHotKey(Handle, HotKeyID(5))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Catches the hotkey messages registered by ToggleHotKeys and maps each id to its drive and
    ''' action. Every message is still passed to the base class.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_HOTKEY Then
            ' WParam carries the id given to RegisterHotKey: 100/200 are drive 1, 300/400 drive 2,
            ' 500/600 drive 3, with the first of each pair opening and the second closing.
            Select Case m.WParam
                Case HotKeyID(0)
                    DoCD(1, CDDrivesLetters(1))
                Case HotKeyID(1)
                    DoCD(0, CDDrivesLetters(1))
                Case HotKeyID(2)
                    DoCD(1, CDDrivesLetters(2))
                Case HotKeyID(3)
                    DoCD(0, CDDrivesLetters(2))
                Case HotKeyID(4)
                    DoCD(1, CDDrivesLetters(3))
                Case HotKeyID(5)
                    DoCD(0, CDDrivesLetters(3))
            End Select
        End If
        ' Forwarded unconditionally, so normal window processing continues after a hotkey.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Colours a slot's alt/ctrl/shift labels: DimGray when the bit is clear, DodgerBlue when it is
    ''' set. Slot is a number from 1 to 6.
    ''' </summary>
    Private Sub DoMods(ByRef Slot As Byte)
        ' Slots 1 to 6 map to Hotkey1 to Hotkey6, two per drive in the same order as
        ' ToggleHotKeys.
        Select Case Slot
            Case 1
                D1P1M1.ForeColor = ColorScheme(Bol(My.Settings.Hotkey1Mod And 1))
                D1P1M2.ForeColor = ColorScheme(Bol(My.Settings.Hotkey1Mod And 2))
                D1P1M3.ForeColor = ColorScheme(Bol(My.Settings.Hotkey1Mod And 4))
            Case 2
                D1P2M1.ForeColor = ColorScheme(Bol(My.Settings.Hotkey2Mod And 1))
                D1P2M2.ForeColor = ColorScheme(Bol(My.Settings.Hotkey2Mod And 2))
                D1P2M3.ForeColor = ColorScheme(Bol(My.Settings.Hotkey2Mod And 4))
            Case 3
                D2P1M1.ForeColor = ColorScheme(Bol(My.Settings.Hotkey3Mod And 1))
                D2P1M2.ForeColor = ColorScheme(Bol(My.Settings.Hotkey3Mod And 2))
                D2P1M3.ForeColor = ColorScheme(Bol(My.Settings.Hotkey3Mod And 4))
            Case 4
                D2P2M1.ForeColor = ColorScheme(Bol(My.Settings.Hotkey4Mod And 1))
                D2P2M2.ForeColor = ColorScheme(Bol(My.Settings.Hotkey4Mod And 2))
                D2P2M3.ForeColor = ColorScheme(Bol(My.Settings.Hotkey4Mod And 4))
            Case 5
                D3P1M1.ForeColor = ColorScheme(Bol(My.Settings.Hotkey5Mod And 1))
                D3P1M2.ForeColor = ColorScheme(Bol(My.Settings.Hotkey5Mod And 2))
                D3P1M3.ForeColor = ColorScheme(Bol(My.Settings.Hotkey5Mod And 4))
            Case 6
                D3P2M1.ForeColor = ColorScheme(Bol(My.Settings.Hotkey6Mod And 1))
                D3P2M2.ForeColor = ColorScheme(Bol(My.Settings.Hotkey6Mod And 2))
                D3P2M3.ForeColor = ColorScheme(Bol(My.Settings.Hotkey6Mod And 4))
        End Select
    End Sub

    Private Sub BTN1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN1.MouseEnter
        BTN1.Image = My.Resources.Close20
    End Sub

    Private Sub BTN1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN1.MouseLeave
        BTN1.Image = My.Resources.CloseBW20
    End Sub

    Private Sub BTN2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN2.MouseEnter
        BTN2.Image = My.Resources.Minimize20
    End Sub

    Private Sub BTN2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN2.MouseLeave
        BTN2.Image = My.Resources.MinimizeBW20
    End Sub

    ''' <summary>
    ''' Only stored here; it takes effect at the next start in DVDA_Load.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.LoadDVDAMinimized = CheckBox1.Checked
    End Sub

    Private Sub Link_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutWebLink.MouseEnter, _
                                                                                                    WebLink.MouseLeave, _
                                                                                                    D1CB1.MouseEnter, _
                                                                                                    D1CB2.MouseEnter, _
                                                                                                    D2CB1.MouseEnter, _
                                                                                                    D2CB2.MouseEnter, _
                                                                                                    D3CB1.MouseEnter, _
                                                                                                    D3CB2.MouseEnter
        sender.ForeColor = ColorScheme(1)
    End Sub

    Private Sub Link_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1CB1.MouseLeave, _
                                                                                                    D1CB2.MouseLeave, _
                                                                                                    D2CB1.MouseLeave, _
                                                                                                    D2CB2.MouseLeave, _
                                                                                                    D3CB1.MouseLeave, _
                                                                                                    D3CB2.MouseLeave, _
                                                                                                    AboutWebLink.MouseLeave, _
                                                                                                    WebLink.MouseEnter
        sender.ForeColor = ColorScheme(0)
    End Sub

    ''' <summary>
    ''' The target address is decoded by SDEC at click time and opened by the shell.
    ''' </summary>
    Private Sub DonateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateButton.Click
        Process.Start(SDEC("]=*E8MD_Uj)OCP.RJKk=XH6^49;h-I42ON>[l4O]PL+Y[43J>9?E,A*0<CGFV@S+l2TV/6:V/mH>B9@4G)nBY24K" _
                       & "=7E&N5/S4=R7i?@7E9R8;[?JS5IH=8tM15PA=T;lVTGS81V\Xb.DU:9>.G%VI]DI;<O[-TN\.2ROh31PO,[[0g" _
                       & "ZQHOWNJ8*SSCC0@.S_\81.5JXL*_Z+?.:X4O$8;@SDR*9ZBU?2<EE>b\N?5V5BAh]XMFK7.3*WORTSNN.sZET4" _
                       & "TBS9OXBM4U3:J(jHYF6?/I<[+FTS+.QCkJ?X:4T:39EQ;?3RFZ^CJ@=8B=MiY<V[/9/QT3.P/AWW.FV?.SZ:O7" _
                       & ";k[HC]C+<-&E?:@;:J?rJDIG7E[;^X1-O539Dh^MW1A4X1PYU8;OF^V/bFTBKKT+=" & ChrW(30) & ":F4P2NL=a<6BC0OJ" _
                       & "/i/2(7HQU:nL7.*QTP1pZ8=L=8HZ5Z4P[\IQ=XVE41^VLHZZ6<GJT34Bn@<G=8<0:n\0G7>EPLoZV:;,NKAkcX5?W]" _
                       & "_YLU/F?IE8HH`-B79S2O7\IUK5;F+L6<FLE+,W-+^N.=PWS@.2;>>FJX/-.43E[X>9X/TAU@4=FC,EZFL9;RP-E93" _
                       & "G#"))
    End Sub

    ''' <summary>
    ''' On hover the button swaps to the larger image and moves up and left, and MouseLeave restores
    ''' both, so the two handlers must keep matching positions and images.
    ''' </summary>
    Private Sub DonateButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateButton.MouseEnter
        ToolTip1.Hide(DonateButton)
        DonateButtonPosition.X = 136
        DonateButtonPosition.Y = 59
        DonateButton.Location = DonateButtonPosition
        DonateButton.Image = My.Resources.Donate125
    End Sub

    Private Sub DonateButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateButton.MouseLeave
        ToolTip1.Hide(DonateButton)
        DonateButtonPosition.X = 143
        DonateButtonPosition.Y = 62
        DonateButton.Location = DonateButtonPosition
        DonateButton.Image = My.Resources.Donate110
    End Sub

    Private Sub TitleArea_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleArea.MouseHover
        TitleSmile.Visible = True
    End Sub

    Private Sub TitleArea_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleArea.MouseLeave
        TitleSmile.Visible = False
    End Sub

    ''' <summary>
    ''' Each tray-menu shortcut selects its tab first and then restores the form if it is hidden.
    ''' </summary>
    Private Sub TSPabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPabout.Click
        TabControl.SelectedTab = AboutTab
        If Minimized Then RestoreFromTray()
    End Sub

    Private Sub TSPdrive1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPdrive1.Click
        TabControl.SelectedTab = Drive1
        If Minimized Then RestoreFromTray()
    End Sub

    Private Sub TSPdrive2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPdrive2.Click
        TabControl.SelectedTab = Drive2
        If Minimized Then RestoreFromTray()
    End Sub

    Private Sub TSPdrive3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPdrive3.Click
        TabControl.SelectedTab = Drive3
        If Minimized Then RestoreFromTray()
    End Sub

    ''' <summary>
    ''' Toggles between the visible form and the tray state, as the icon double-click does.
    ''' </summary>
    Private Sub TSPopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPopen.Click
        If Minimized Then RestoreFromTray() Else MinimizeToTray()
    End Sub

    Private Sub TSPexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPexit.Click
        Application.Exit()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        My.Settings.AlwaysOnTop = CheckBox2.Checked
        TopMost = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Shows or hides the icon at once. RestoreFromTray also reads this setting to decide whether
    ''' the icon stays.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        My.Settings.AlwaysInTray = CheckBox3.Checked
        NotifyIcon.Visible = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' The six label click handlers share one pattern: start a capture only if none is running,
    ''' hide the slot's modifier labels, show "?" and release all hotkeys. DVDA_KeyUp completes the
    ''' capture.
    ''' </summary>
    Private Sub D1CB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1CB1.Click
        If KeyDetectionInProgress = 0 Then
            D1P1M1.Visible = False : D1P1M2.Visible = False : D1P1M3.Visible = False
            DoMods(1)
            D1CB1.Text = "?"
            KeyDetectionInProgress = 1
            ' Released so the combination being captured reaches the form's KeyUp instead of
            ' triggering an existing system hotkey.
            ToggleHotKeys(False)
        End If
    End Sub

    Private Sub D1CB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1CB2.Click
        If KeyDetectionInProgress = 0 Then
            D1P2M1.Visible = False : D1P2M2.Visible = False : D1P2M3.Visible = False
            DoMods(2)
            D1CB2.Text = "?"
            KeyDetectionInProgress = 2
            ToggleHotKeys(False)
        End If
    End Sub

    Private Sub D2CB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D2CB1.Click
        If KeyDetectionInProgress = 0 Then
            D2P1M1.Visible = False : D2P1M2.Visible = False : D2P1M3.Visible = False
            DoMods(3)
            D2CB1.Text = "?"
            KeyDetectionInProgress = 3
            ToggleHotKeys(False)
        End If
    End Sub

    Private Sub D2CB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D2CB2.Click
        If KeyDetectionInProgress = 0 Then
            D2P2M1.Visible = False : D2P2M2.Visible = False : D2P2M3.Visible = False
            DoMods(4)
            D2CB2.Text = "?"
            KeyDetectionInProgress = 4
            ToggleHotKeys(False)
        End If
    End Sub

    Private Sub D3CB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D3CB1.Click
        If KeyDetectionInProgress = 0 Then
            D3P1M1.Visible = False : D3P1M2.Visible = False : D3P1M3.Visible = False
            DoMods(5)
            D3CB1.Text = "?"
            KeyDetectionInProgress = 5
            ToggleHotKeys(False)
        End If
    End Sub

    Private Sub D3CB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D3CB2.Click
        If KeyDetectionInProgress = 0 Then
            D3P2M1.Visible = False : D3P2M2.Visible = False : D3P2M3.Visible = False
            DoMods(6)
            D3CB2.Text = "?"
            KeyDetectionInProgress = 6
            ToggleHotKeys(False)
        End If
    End Sub

    ''' <summary>
    ''' Completes a capture started by a hotkey label click: it stores the released key and its
    ''' modifiers for the waiting slot, clears duplicates in other slots, refreshes all labels and
    ''' registers the hotkeys again.
    ''' </summary>
    Private Sub DVDA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Releasing a bare modifier, Windows, Apps or Return key does not end the capture, so a
        ' combination such as Ctrl+F9 is read when F9 is let go.
        If KeyDetectionInProgress And (e.KeyCode <> Windows.Forms.Keys.LWin) And (e.KeyCode <> Windows.Forms.Keys.RWin) _
                                   And (e.KeyCode <> Windows.Forms.Keys.Return) And (e.KeyCode <> Windows.Forms.Keys.Apps) _
                                   And (e.KeyCode <> Windows.Forms.Keys.ControlKey) And (e.KeyCode <> Windows.Forms.Keys.Menu) _
                                   And (e.KeyCode <> Windows.Forms.Keys.ShiftKey) Then
            ' Uses the same bit layout as the Win32 modifier flags: Alt 1, Control 2, Shift 4.
            ' Ctrl+Shift gives 6.
            Dim BitwiseModifiers As Byte = 0
            If (e.Modifiers And Keys.Alt) Then BitwiseModifiers += 1
            If (e.Modifiers And Keys.Control) Then BitwiseModifiers += 2
            If (e.Modifiers And Keys.Shift) Then BitwiseModifiers += 4

            Select Case KeyDetectionInProgress
                Case 1
                    ' Delete with no modifiers clears the slot. Any other key, Delete with
                    ' modifiers included, is stored as the hotkey.
                    If BitwiseModifiers = 0 And e.KeyCode = Keys.Delete Then My.Settings.Hotkey1 = Keys.None Else My.Settings.Hotkey1 = e.KeyCode
                    My.Settings.Hotkey1Mod = BitwiseModifiers
                    D1P1M1.Visible = True : D1P1M2.Visible = True : D1P1M3.Visible = True
                Case 2
                    If BitwiseModifiers = 0 And e.KeyCode = Keys.Delete Then My.Settings.Hotkey2 = Keys.None Else My.Settings.Hotkey2 = e.KeyCode
                    My.Settings.Hotkey2Mod = BitwiseModifiers
                    D1P2M1.Visible = True : D1P2M2.Visible = True : D1P2M3.Visible = True
                Case 3
                    If BitwiseModifiers = 0 And e.KeyCode = Keys.Delete Then My.Settings.Hotkey3 = Keys.None Else My.Settings.Hotkey3 = e.KeyCode
                    My.Settings.Hotkey3Mod = BitwiseModifiers
                    D2P1M1.Visible = True : D2P1M2.Visible = True : D2P1M3.Visible = True
                Case 4
                    If BitwiseModifiers = 0 And e.KeyCode = Keys.Delete Then My.Settings.Hotkey4 = Keys.None Else My.Settings.Hotkey4 = e.KeyCode
                    My.Settings.Hotkey4Mod = BitwiseModifiers
                    D2P2M1.Visible = True : D2P2M2.Visible = True : D2P2M3.Visible = True
                Case 5
                    If BitwiseModifiers = 0 And e.KeyCode = Keys.Delete Then My.Settings.Hotkey5 = Keys.None Else My.Settings.Hotkey5 = e.KeyCode
                    My.Settings.Hotkey5Mod = BitwiseModifiers
                    D3P1M1.Visible = True : D3P1M2.Visible = True : D3P1M3.Visible = True
                Case 6
                    If BitwiseModifiers = 0 And e.KeyCode = Keys.Delete Then My.Settings.Hotkey6 = Keys.None Else My.Settings.Hotkey6 = e.KeyCode
                    My.Settings.Hotkey6Mod = BitwiseModifiers
                    D3P2M1.Visible = True : D3P2M2.Visible = True : D3P2M3.Visible = True
            End Select

            e.Handled = True
            ' ResolveConflicts takes a zero-based index, so slot 3 is passed as 2. It must run
            ' before the labels are refreshed so that cleared slots show "None".
            ResolveConflicts(KeyDetectionInProgress - 1)
            KeyDetectionInProgress = 0

            D1CB1.Text = My.Settings.Hotkey1.ToString
            D1CB2.Text = My.Settings.Hotkey2.ToString
            D2CB1.Text = My.Settings.Hotkey3.ToString
            D2CB2.Text = My.Settings.Hotkey4.ToString
            D3CB1.Text = My.Settings.Hotkey5.ToString
            D3CB2.Text = My.Settings.Hotkey6.ToString

            ' Recolours all slots, because ResolveConflicts may have cleared the modifiers of a
            ' slot other than the one just set.
            For MyLoop = 1 To 6
                DoMods(MyLoop)
            Next

            ' Re-registers every pair from settings, balancing the ToggleHotKeys(False) done when
            ' the capture started.
            ToggleHotKeys(True)
        End If
    End Sub

    ''' <summary>
    ''' Clears every slot other than CurrentSetting (zero-based) that holds the same key and
    ''' modifier bits, leaving each combination in one slot. For example, if slot 2 (index 1) is set
    ''' to Ctrl+F9 and slot 5 already had Ctrl+F9, slot 5 becomes None with no modifiers.
    ''' </summary>
    Private Sub ResolveConflicts(ByVal CurrentSetting As Byte)
        Dim HK() As Object, HKM() As Object, I As Byte
        HK = {My.Settings.Hotkey1, My.Settings.Hotkey2, My.Settings.Hotkey3, My.Settings.Hotkey4, My.Settings.Hotkey5, My.Settings.Hotkey6}
        HKM = {My.Settings.Hotkey1Mod, My.Settings.Hotkey2Mod, My.Settings.Hotkey3Mod, My.Settings.Hotkey4Mod, My.Settings.Hotkey5Mod, My.Settings.Hotkey6Mod}
        For I = 0 To 5
            ' The arrays are snapshots taken before any clearing, and And binds tighter than
            ' AndAlso, so the modifiers are compared only when the index differs and the keys
            ' match.
            If I <> CurrentSetting And HK(I) = HK(CurrentSetting) AndAlso HKM(I) = HKM(CurrentSetting) Then
                Select Case I
                    Case 0 : My.Settings.Hotkey1 = Keys.None : My.Settings.Hotkey1Mod = 0
                    Case 1 : My.Settings.Hotkey2 = Keys.None : My.Settings.Hotkey2Mod = 0
                    Case 2 : My.Settings.Hotkey3 = Keys.None : My.Settings.Hotkey3Mod = 0
                    Case 3 : My.Settings.Hotkey4 = Keys.None : My.Settings.Hotkey4Mod = 0
                    Case 4 : My.Settings.Hotkey5 = Keys.None : My.Settings.Hotkey5Mod = 0
                    Case 5 : My.Settings.Hotkey6 = Keys.None : My.Settings.Hotkey6Mod = 0
                End Select
            End If
        Next I
    End Sub

End Class
