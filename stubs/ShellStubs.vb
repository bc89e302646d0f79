' Stand-ins for the Windows COM programs that the program makes with CreateObject, which Mono
' does not have: WScript.Shell (デスクトップショートカットを作成) and InternetExplorer.Application
' (規定のブラウザで開く when DefaultBrowser is not "1"). Mono's CreateObject makes the class of
' the program whose ProgId fits, so the callers stay as they are.

<Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(ByVal PathLink As String) As Object
        Return New WshShortcut(PathLink)
    End Function
End Class

' A .lnk stand-in: Save writes a text file at the link's path (a Windows path: "\" separates)
' holding its target and description, making the folder as the desktop would have it.
Public Class WshShortcut
    Public ReadOnly FullName As String
    Public Property Description As String = ""
    Public Property TargetPath As String = ""

    Public Sub New(ByVal PathLink As String)
        FullName = PathLink
    End Sub

    Public Sub Save()
        Dim p As String = FullName.Replace("\"c, IO.Path.DirectorySeparatorChar)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(p))
        IO.File.WriteAllText(p, "TargetPath=" & TargetPath & vbLf & "Description=" & Description & vbLf)
    End Sub
End Class

' The browser: Navigate hands the URL to the desktop's URL opener (xdg-open) and is not Busy after it.
<Runtime.InteropServices.ProgId("InternetExplorer.Application")>
Public Class InternetExplorerApplication
    Public Property FullScreen As Boolean
    Public Property ToolBar As Boolean
    Public Property MenuBar As Boolean
    Public Property Visible As Boolean
    Public ReadOnly Property Busy As Boolean = False

    Public Sub Navigate(ByVal URL As String)
        Process.Start(New ProcessStartInfo("xdg-open", """" & URL & """") With {.UseShellExecute = False}).Dispose()
    End Sub
End Class
