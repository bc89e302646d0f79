' An outside browser (DefaultBrowser not "1"), internet options and the desktop shortcut: the jobs
' that hand work to outside programs, here the stand-ins in stubs/, which leave their records in
' this run's temp folder.
Public Class OutsideProgramsTest
    ''' <summary>
    ''' The folder where the outside programs leave their records, shared by every test of the
    ''' class.
    ''' </summary>
    Private Shared ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "outside")

    ''' <summary>
    ''' Set once, before any test of the class runs, in this process's environment, which the
    ''' programs it starts inherit.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Path.Combine(dir, "xdg-open.log"))
        Environment.SetEnvironmentVariable("RUNDLL32_LOG", Path.Combine(dir, "rundll32.log"))
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(dir, "Desktop"))
    End Sub

    ''' <summary>
    ''' Called before each action so that a line left by an earlier test cannot pass the check.
    ''' </summary>
    Private Shared Sub ClearRecord(ByVal file As String)
        If IO.File.Exists(Path.Combine(dir, file)) Then IO.File.Delete(Path.Combine(dir, file))
    End Sub

    ' Waits until the record file holds line.
    Private Shared Sub AssertRecorded(ByVal file As String, ByVal line As String)
        Dim p As String = Path.Combine(dir, file)
        ' Polls up to 100 times at 100 ms, since the outside program writes its record on its own
        ' time; the final Assert.Contains then fails showing the lines found, or none when there
        ' is no file.
        For i As Integer = 1 To 100
            If IO.File.Exists(p) AndAlso Array.IndexOf(IO.File.ReadAllLines(p), line) >= 0 Then Return
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains(line, If(IO.File.Exists(p), IO.File.ReadAllLines(p), {}))
    End Sub

    ' Opens a list row holding url with 規定のブラウザで開く under the given DefaultBrowser setting.
    Private Shared Sub OpenRow(ByVal setting As String, ByVal url As String)
        Dim main As GodHand_A = MainWindow.Open()
        ClearRecord("xdg-open.log")
        Ui.Run(Sub()
                   ' Seventeen cells, indexes 0 to 16, and only the last one holds the URL.
                   Dim cells(16) As String
                   cells(16) = url
                   Dim row As New ListViewItem(cells)
                   ' The setting and the row are put back in Finally, so later tests see neither,
                   ' even when the click throws.
                   Dim saved As String = DefaultBrowser
                   ' Cleared first so the new row is the only one selected.
                   main.ListView1.SelectedItems.Clear()
                   main.ListView1.Items.Add(row)
                   row.Selected = True
                   DefaultBrowser = setting
                   Try
                       main.InternetExplorerで開くEToolStripMenuItem.PerformClick()
                   Finally
                       DefaultBrowser = saved
                       main.ListView1.Items.Remove(row)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub InternetExplorerOpensTheUrl()
        OpenRow("0", "http://page.auctions.yahoo.co.jp/jp/auction/j21ie")
        AssertRecorded("xdg-open.log", "http://page.auctions.yahoo.co.jp/jp/auction/j21ie")
    End Sub

    <Fact>
    Public Sub InternetOptions()
        Dim main As GodHand_A = MainWindow.Open()
        ClearRecord("rundll32.log")
        Ui.Run(Sub() main.オプションOToolStripMenuItem.PerformClick())
        AssertRecorded("rundll32.log", "SHELL32.DLL,Control_RunDLL Inetcpl.cpl")
    End Sub

    <Fact>
    Public Sub DesktopShortcut()
        Dim main As GodHand_A = MainWindow.Open()
        Dim desktop As String = Path.Combine(dir, "Desktop")
        ' Removed so that the single-link check sees only what this click creates.
        If Directory.Exists(desktop) Then Directory.Delete(desktop, True)
        Ui.Run(Sub() main.デスクトップショートカットを作成DToolStripMenuItem.PerformClick())
        Dim links As String() = Directory.GetFiles(desktop, "神の手Auction *.lnk")
        Assert.Single(links)
        ' The link file is read as plain lines, one of which names the program's full path as its
        ' target.
        Assert.Contains("TargetPath=" & GodHand_A.GetAppFullPath(), IO.File.ReadAllLines(links(0)))
    End Sub
End Class
