' The INI rules that GetIni/PutIni rest on (the KERNEL32 stand-in in stubs/).
Public Class IniTest
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test works on its own empty temp file.
    ''' </summary>
    Private ReadOnly path As String = IO.Path.GetTempFileName()

    <Fact>
    Public Sub ReadsWritesAndFallsBack()
        IO.File.WriteAllLines(path, {"[Main]", "Width = 800 ", "[Other]", "Width=1"})
        ' Section and key names match without regard to case, and the trailing space of "800 " is
        ' trimmed away.
        Assert.Equal("800", GetIni("main", "WIDTH", "x", path))
        Assert.Equal("dflt", GetIni("Main", "Height", "dflt", path))
        Assert.Equal("dflt", GetIni("None", "Width", "dflt", path))
        PutIni("Main", "Height", "600", path)
        ' An existing key is rewritten where it stood, without spaces; Height, being new, went to
        ' the end of [Main], and [New] went to the end of the file.
        PutIni("Main", "Width", "1024", path)
        PutIni("New", "Key", "v", path)
        Assert.Equal({"[Main]", "Width=1024", "Height=600", "[Other]", "Width=1", "[New]", "Key=v"}, IO.File.ReadAllLines(path))
    End Sub

    <Fact>
    Public Sub NothingDeletesKeyOrSection()
        IO.File.WriteAllLines(path, {"[A]", "k=1", "j=2", "[B]", "k=3"})
        PutIni("A", "k", Nothing, path)
        Assert.Equal("gone", GetIni("A", "k", "gone", path))
        Assert.Equal("2", GetIni("A", "j", "", path))
        PutIni("A", Nothing, Nothing, path)
        Assert.Equal({"[B]", "k=3"}, IO.File.ReadAllLines(path))
    End Sub

    <Fact>
    Public Sub LongValueIsCutTo254()
        PutIni("A", "k", New String("x"c, 300), path)
        Assert.Equal(254, GetIni("A", "k", "", path).Length)
    End Sub
End Class
