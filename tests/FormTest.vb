Imports System.IO
Imports System.Reflection

' The tests share one form type, its default instance and My.Settings: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main form as My.Application creates it, with the CD drive stand-in's drives, and
''' closes it after the test. Every test starts from the default settings.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Form As Global.Dvda.Dvda
    Private ReadOnly DrivesFolder As String = Path.Combine(Path.GetTempPath(), "dvda-drives-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Settings.Reset()
    End Sub

    Friend Shared ReadOnly Property Settings As Global.Dvda.My.MySettings
        Get
            Return Global.Dvda.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Starts the form with one CD drive for each letter given.</summary>
    Protected Sub Start(ParamArray letters As String())
        Directory.CreateDirectory(DrivesFolder)
        For Each letter In letters
            Directory.CreateDirectory(Path.Combine(DrivesFolder, letter))
        Next
        Environment.SetEnvironmentVariable("DVDA_DRIVES", DrivesFolder)
        Form = Global.Dvda.My.MyProject.Forms.Dvda
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>What the stand-in recorded for a drive's door: "open", "closed", or "" if nothing.</summary>
    Protected Function Door(letter As String) As String
        Dim file = Path.Combine(DrivesFolder, letter, "door")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), "")
    End Function

    ''' <summary>Pumps the form's messages until the condition holds or five seconds pass.</summary>
    Protected Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim timer = Diagnostics.Stopwatch.StartNew()
        Do Until condition()
            If timer.ElapsedMilliseconds > 5000 Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Raises an event as a user's action does, through the control's own On... method.</summary>
    Protected Shared Sub Raise(target As Object, onEvent As String, Optional e As EventArgs = Nothing)
        Dim method = target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        method.Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Protected Function TabTexts() As String()
        Return Form.TabControl.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text).ToArray()
    End Function

    Protected Function LogLines() As String()
        Return Form.Log.Items.Cast(Of String)().ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        Application.DoEvents()
        Environment.SetEnvironmentVariable("DVDA_DRIVES", Nothing)
        If Directory.Exists(DrivesFolder) Then Directory.Delete(DrivesFolder, True)
    End Sub
End Class
