' ツール > システム設定 (GodHand_S) writes Secure.ini on apply, and the main window applies it.
Public Class SettingsTest
    <Fact>
    Public Sub ApplyWritesSecureIniAndTheMainWindowAppliesIt()
        Dim main As GodHand_A = MainWindow.Open()
        Dim ini As String = Path.Combine(GodHand_A.GetAppPath(), "system", "Secure.ini")
        Dim grid As Boolean = Ui.Get(Function() main.ListView1.GridLines)
        Dim pixel As String = Nothing
        Dim timeout As String = Nothing
        ' The last access timeout in the list, saved before, is shown when the dialog loads.
        mGodHAnd.AccessTimeOut = "100"
        Ui.Run(Sub()
                   main.ListView1.Items.Clear()
                   main.ListView1.Items.Add("kept")
               End Sub)
        Ui.WhenOpen("GodHand_S", Sub(f)
                                     Dim s As GodHand_S = f
                                     pixel = s.ComboBox12.Text
                                     timeout = s.ComboBox8.Text
                                     s.CheckBox31.Checked = Not grid
                                     s.ToolStripButton2.PerformClick()
                                 End Sub)
        Ui.Run(Sub() main.システム設定OToolStripMenuItem.PerformClick())
        MainWindow.Open()

        Assert.Equal(If(grid, "0", "1"), GetIni("ListViewPalam", "DrawGridlines", "", ini))
        Assert.Equal(Not grid, Ui.Get(Function() main.ListView1.GridLines))
        ' The image size saved is the one shown, so the item list is kept.
        Assert.Equal(pixel, GetIni("ListViewPalam", "ImgPixel", "", ini))
        Assert.Equal({"100", "100"}, {timeout, GetIni("Browser", "Timeout", "", ini)})
        Assert.Equal(1, Ui.Get(Function() main.ListView1.Items.Count))
        Ui.Run(Sub() main.ListView1.Items.Clear())
    End Sub
End Class
