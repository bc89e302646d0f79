' A second copy refused, and exit: the built program started as the start command starts it (mono,
' the test's environment), each copy in a folder and work folder of its own, driven through X by
' xdotool.
Public Class LifecycleTest
    Implements IDisposable

    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "GodHandLife" & Guid.NewGuid().ToString("N"))
    Private ReadOnly started As New List(Of Process)
    Private ReadOnly known As New List(Of String)

    Public Sub New()
        FileIO.FileSystem.CopyDirectory(GodHand_A.GetAppPath(), dir)
        File.Delete(IO.Path.Combine(dir, "system", "Secure.ini"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In started
            Try
                p.Kill()
            Catch ' already ended
            End Try
            p.WaitForExit()
        Next
        Directory.Delete(dir, True)
    End Sub

    ' Starts a helper whose output is read, or the program with a TMPDIR of its own.
    Private Function Start(ByVal name As String, ByVal args As String, Optional ByVal tmp As String = Nothing) As Process
        Dim si As New ProcessStartInfo(name, args) With {.UseShellExecute = False, .RedirectStandardOutput = tmp Is Nothing, .RedirectStandardError = tmp Is Nothing}
        If tmp Is Nothing Then si.StandardOutputEncoding = Text.Encoding.UTF8 Else si.EnvironmentVariables("TMPDIR") = Directory.CreateDirectory(tmp).FullName
        Dim p As Process = Process.Start(si)
        started.Add(p)
        Return p
    End Function

    ' The program's windows are told from the others on the display by being new.
    Private Function Program(ByVal n As Integer) As Process
        known.AddRange(Windows(""))
        Return Start("mono", """" & IO.Path.Combine(dir, "GodHand.exe") & """", IO.Path.Combine(dir, "tmp" & n))
    End Function

    Private Function Xdo(ByVal args As String) As String
        Dim x As Process = Start("xdotool", args)
        Dim s As String = x.StandardOutput.ReadToEnd()
        x.WaitForExit()
        Return s.Trim()
    End Function

    Private Function Windows(ByVal options As String) As String()
        Return Xdo("search " & options & " --name .").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' The id of a new shown X window whose title starts with title, once it is there.
    Private Function WaitWindow(ByVal p As Process, ByVal title As String) As String
        Dim limit As DateTime = DateTime.Now.AddSeconds(60)
        Do
            For Each id As String In Windows("--onlyvisible")
                If Not known.Contains(id) AndAlso Xdo("getwindowname " & id).StartsWith(title) Then Return id
            Next
            Assert.False(p.HasExited OrElse DateTime.Now > limit, "no window " & title)
            Threading.Thread.Sleep(300)
        Loop
    End Function

    ' The first copy's work folder exists once its start got past the second-copy check.
    Private Function WaitStarted(ByVal p As Process, ByVal n As Integer) As String
        Dim id As String = WaitWindow(p, "神の手")
        Dim work As String = IO.Path.Combine(dir, "tmp" & n, "GodHand.NET")
        Ui.WaitFor(Function() Directory.Exists(work))
        Return id
    End Function

    <Fact>
    Public Sub SecondCopyIsRefused()
        Dim first As Process = Program(1)
        WaitStarted(first, 1)
        Dim second As Process = Program(2)
        WaitWindow(second, "アプリケーションは既に起動しています")
        Dim ok As String = WaitWindow(second, "OK")
        For i As Integer = 1 To 4
            Xdo("mousemove --window " & ok & " 10 10 click 1")
            If second.WaitForExit(10000) Then Exit For
        Next
        Assert.True(second.HasExited, "the second copy did not end")
        Assert.False(first.HasExited)
    End Sub

    <Fact>
    Public Sub ExitSavesSizesAndEmptiesTheWorkFolder()
        Dim p As Process = Program(1)
        Dim id As String = WaitStarted(p, 1)
        Dim work As String = IO.Path.Combine(dir, "tmp1", "GodHand.NET")
        File.WriteAllText(IO.Path.Combine(work, "left.html"), "x")
        Xdo("windowsize --sync " & id & " 1000 800")
        ' GodHand_B's title, 終了しています....., is watched for among the top windows until the end.
        Dim watch As Process = Start("bash", "-c ""while kill -0 " & p.Id & " 2>/dev/null; do xdotool search --maxdepth 2 --name '\.\.\.\.\.$' getwindowname %@ 2>/dev/null; done | grep -m1 -o 終了しています""")
        ' A busy program can miss input sent just as its window is activated: it is sent again.
        For i As Integer = 1 To 4
            Xdo("windowactivate --sync " & id & " sleep 1 key --delay 500 alt+f x")
            If p.WaitForExit(15000) Then Exit For
        Next
        Assert.True(p.HasExited, "the program did not end")
        ' The tabs' browsers, finalized at the end, leave the status 0.
        Assert.Equal(0, p.ExitCode)
        Assert.Equal("終了しています", watch.StandardOutput.ReadToEnd().Trim())
        Dim ini As String = IO.Path.Combine(dir, "system", "Secure.ini")
        For i As Integer = 1 To 15
            Assert.True(CInt(GetIni("ColumnsSize", "Columns" & i, "0", ini)) > 0)
        Next
        Assert.InRange(CInt(GetIni("SystemOption", "FormWidth", "0", ini)), 1000, 1050)
        Assert.InRange(CInt(GetIni("SystemOption", "FormHeight", "0", ini)), 800, 850)
        Assert.True(Not Directory.Exists(work) OrElse Directory.GetFileSystemEntries(work).Length = 0)
    End Sub
End Class
