''' <summary>
''' Checks what start-up builds from the drives found. With none, a "No CD drive" tab comes before
''' Options and About, a failure line is logged, and the tray menu has no drive items. Otherwise
''' each of the first three letters gets a tab, a tray item and a log line, and any further drives
''' are ignored.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartsWithNoCdDrive()
        Start()

        Assert.Equal({"No CD drive", "Options", "About"}, TabTexts())
        Assert.Contains(LogLines(), Function(line) line.EndsWith("unable to find a compatible drive"))
        Assert.DoesNotContain(Form.NotifyIcon.ContextMenuStrip.Items.Cast(Of ToolStripItem)(), Function(item) item.Text.StartsWith("Drive"))
    End Sub

    <Theory>
    <InlineData("D")>
    <InlineData("D", "E")>
    <InlineData("D", "E", "F", "G")>
    Public Sub StartsWithATabAndATrayItemForEachDriveUpToThree(ParamArray letters As String())
        Start(letters)

        ' Only the first three letters are expected, so the four-letter case drops G.
        Dim shown = letters.Take(3).Select(Function(letter) "Drive " & letter).ToArray()
        Assert.Equal(shown.Concat({"Options", "About"}), TabTexts())
        Dim menu = Form.NotifyIcon.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text)
        Assert.Equal(shown, menu.Where(Function(text) text.StartsWith("Drive")))
        ' The log holds the found lines in reverse drive order, so Reverse() restores drive order
        ' before comparing.
        Dim found = LogLines().Where(Function(line) line.Contains("Found a compatible CD drive @ ")).Reverse()
        ' "Drive D".Substring(6) gives "D", plus ":\" gives "D:\", which must equal the last three
        ' characters of the matching log line.
        Assert.Equal(shown.Select(Function(drive) drive.Substring(6) & ":\"), found.Select(Function(line) line.Substring(line.Length - 3)))
    End Sub
End Class
