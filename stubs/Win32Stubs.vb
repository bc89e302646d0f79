' Stand-in for the Windows DLLs that mGodHAnd.vb declared (KERNEL32 INI calls, user32
' GetActiveWindow, binetx.dll W3getv), which Mono does not have. Same names and argument
' lists as those Declares, so no caller changes; the INI buffer is ByRef, as the API wrote into it.
Module Win32Stubs

    Private Function ReadIniLines(ByVal lpFileName As String) As List(Of String)
        If IO.File.Exists(lpFileName) Then Return New List(Of String)(IO.File.ReadAllLines(lpFileName, System.Text.Encoding.Default))
        Return New List(Of String)
    End Function

    ' Index of the "[section]" line, or -1.
    Private Function FindSection(ByVal lines As List(Of String), ByVal lpAppName As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") AndAlso String.Compare(t.Substring(1, t.Length - 2).Trim(), lpAppName, True) = 0 Then Return i
        Next
        Return -1
    End Function

    ' Index of the "key=" line inside the section that starts at sec, or -1; sectionEnd is the line after it.
    Private Function FindKey(ByVal lines As List(Of String), ByVal sec As Integer, ByVal lpKeyName As String, ByRef sectionEnd As Integer) As Integer
        Dim found As Integer = -1
        sectionEnd = lines.Count
        For i As Integer = sec + 1 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") Then sectionEnd = i : Exit For
            Dim eq As Integer = t.IndexOf("="c)
            If found < 0 AndAlso eq > 0 AndAlso String.Compare(t.Substring(0, eq).Trim(), lpKeyName, True) = 0 Then found = i
        Next
        Return found
    End Function

    Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim value As String = If(lpDefault, "").TrimEnd()
        Dim lines As List(Of String) = ReadIniLines(lpFileName)
        Dim sec As Integer = FindSection(lines, lpAppName)
        If sec >= 0 Then
            Dim sectionEnd As Integer
            Dim k As Integer = FindKey(lines, sec, lpKeyName, sectionEnd)
            If k >= 0 Then
                value = lines(k).Substring(lines(k).IndexOf("="c) + 1).Trim()
                If value.Length >= 2 AndAlso value.StartsWith("""") AndAlso value.EndsWith("""") Then value = value.Substring(1, value.Length - 2)
            End If
        End If
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString = value & vbNullChar & Mid(lpReturnedString, value.Length + 2)
        Return value.Length
    End Function

    Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadIniLines(lpFileName)
        Dim sec As Integer = FindSection(lines, lpAppName)
        Dim sectionEnd As Integer
        If lpKeyName Is Nothing Then
            If sec < 0 Then Return 1
            FindKey(lines, sec, "", sectionEnd)
            lines.RemoveRange(sec, sectionEnd - sec)
        ElseIf sec < 0 Then
            If lpString Is Nothing Then Return 1
            lines.Add("[" & lpAppName & "]")
            lines.Add(lpKeyName & "=" & lpString)
        Else
            Dim k As Integer = FindKey(lines, sec, lpKeyName, sectionEnd)
            If lpString Is Nothing Then
                If k >= 0 Then lines.RemoveAt(k)
            ElseIf k >= 0 Then
                lines(k) = lpKeyName & "=" & lpString
            Else
                ' After the section's last non-blank line.
                Dim at As Integer = sectionEnd
                While at > sec + 1 AndAlso lines(at - 1).Trim() = ""
                    at -= 1
                End While
                lines.Insert(at, lpKeyName & "=" & lpString)
            End If
        End If
        Try
            IO.File.WriteAllLines(lpFileName, lines.ToArray(), System.Text.Encoding.Default)
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return 0
        End Try
        Return 1
    End Function

    ' The handle of the program's active window.
    Function GetActiveWindow() As IntPtr
        Dim f As Form = Form.ActiveForm
        If f Is Nothing Then Return IntPtr.Zero
        Return f.Handle
    End Function

    ' "-d DIR -j sjis -o FILE URL": downloads URL into DIR & FILE as text in the encoding that
    ' FileOpen reads; a negative answer on failure sends the caller to its HttpWebRequest fallback.
    Function W3getv(ByRef para As String, ByRef callback As Integer) As Integer
        Dim words() As String = para.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim dir As String = "", file As String = "", url As String = ""
        For i As Integer = 0 To words.Length - 1
            Select Case words(i)
                Case "-d" : i += 1 : dir = words(i)
                Case "-o" : i += 1 : file = words(i)
                Case "-j" : i += 1
                Case Else : url = words(i)
            End Select
        Next
        Try
            Using client As New System.Net.WebClient
                Dim data() As Byte = client.DownloadData(url)
                Dim charset As String = "euc-jp"
                Dim contentType As String = client.ResponseHeaders("Content-Type")
                If contentType IsNot Nothing AndAlso contentType.ToLower().Contains("charset=") Then charset = contentType.Substring(contentType.ToLower().IndexOf("charset=") + 8).Trim()
                IO.File.WriteAllText(dir & file, System.Text.Encoding.GetEncoding(charset).GetString(data), System.Text.Encoding.Default)
            End Using
        Catch ex As Exception
            Return -1
        End Try
        Return 0
    End Function

End Module
