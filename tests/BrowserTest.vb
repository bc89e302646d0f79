' The tabs' browsers (open items, browse, tabs, log in, help and buy pages), driven through the
' program's handlers, with the renderer stand-in (mono-webkit) loading the pages from the site
' stand-in.
Public Class BrowserTest
    ''' <summary>
    ''' Each item page's URL ends in a 10-character ID, such as "x100000001";
    ''' RowsOpenInTheTabAndInNewTabs takes that ID from the end of the URL to fill a row's ID
    ''' column.
    ''' </summary>
    Private Const Item1 As String = "http://page.auctions.yahoo.co.jp/jp/auction/x100000001"
    Private Const Item2 As String = "http://page.auctions.yahoo.co.jp/jp/auction/x100000002"

    ''' <summary>
    ''' The first visible WebBrowser among the selected tab's controls, or Nothing when it has none;
    ''' Loaded's wait allows for the Nothing case.
    ''' </summary>
    Private Shared Function Browser(ByVal main As GodHand_A) As WebBrowser
        Return main.TabControl1.SelectedTab.Controls.OfType(Of WebBrowser).FirstOrDefault(Function(b) b.Visible)
    End Function

    ' Waits until the selected tab's browser has loaded url (any page when Nothing); hands back
    ' the URL, the page's title and the tab's text.
    Private Shared Function Loaded(ByVal main As GodHand_A, Optional ByVal url As String = Nothing) As String()
        ' Requiring main.Enabled as well means a page that is complete while the main window is
        ' still disabled does not yet count as loaded.
        Ui.WaitFor(Function()
                       Dim b As WebBrowser = Browser(main)
                       Return b IsNot Nothing AndAlso b.ReadyState = WebBrowserReadyState.Complete AndAlso b.Url IsNot Nothing AndAlso
                           (url Is Nothing OrElse b.Url.AbsoluteUri = url) AndAlso main.Enabled
                   End Function)
        ' The order is fixed, and callers index into it: 0 is the URL, 1 is the page title and 2
        ' is the tab text.
        Return Ui.Get(Function() {Browser(main).Url.AbsoluteUri, Browser(main).DocumentTitle, main.TabControl1.SelectedTab.Text})
    End Function

    ''' <summary>
    ''' Items are clicked in the order given, so Click(a, b, a) plays a sequence of presses one
    ''' after another.
    ''' </summary>
    Private Shared Sub Click(ByVal ParamArray items() As ToolStripItem)
        Ui.Run(Sub() Array.ForEach(items, Sub(i) i.PerformClick()))
    End Sub

    ''' <summary>
    ''' Types url into the address box and presses ToolStripButton16, then blocks until the tab
    ''' shows exactly that URL.
    ''' </summary>
    Private Shared Sub Go(ByVal main As GodHand_A, ByVal url As String)
        Ui.Run(Sub() main.ToolStripComboBox1.Text = url)
        Click(main.ToolStripButton16)
        Loaded(main, url)
    End Sub

    ' The browser's ProgressChanged as a load completes: the current progress is -1.
    Public Shared Sub ProgressDone(ByVal b As WebBrowser)
        ' OnProgressChanged is protected, so it is called through reflection. The arguments are a
        ' current progress of -1 and a maximum of 100.
        Ui.Run(Sub() GetType(WebBrowser).GetMethod("OnProgressChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {New WebBrowserProgressChangedEventArgs(-1, 100)}))
    End Sub

    ' Leaves one tab, as アクティブなタブ以外を閉じる does.
    Private Shared Sub OneTab(ByVal main As GodHand_A)
        ' After the click, the test checks that exactly one tab remains.
        Click(main.アクティブなタブ以外を閉じるAToolStripMenuItem)
        Assert.Equal(1, Ui.Get(Function() main.TabControl1.TabCount))
    End Sub

    <Fact>
    Public Sub RowsOpenInTheTabAndInNewTabs()
        Dim main As GodHand_A = MainWindow.Open()
        Loaded(main)
        ' Each row gets 17 cells: cell 1 holds the ID and cell 16 holds the URL. For Item1,
        ' Substring(Length - 10) gives "x100000001", which becomes the tab's text.
        Dim rows As ListViewItem() = Ui.Get(Function() {Item1, Item2}.Select(Function(u)
                                                                                  Dim cells(16) As String
                                                                                  cells(1) = u.Substring(u.Length - 10)
                                                                                  cells(16) = u
                                                                                  Return main.ListView1.Items.Add(New ListViewItem(cells))
                                                                              End Function).ToArray())
        ' The Finally block removes the added rows and restores a single help tab even when an
        ' assertion fails.
        Try
            Ui.Run(Sub()
                       main.ListView1.SelectedItems.Clear()
                       rows(0).Selected = True
                       ' OnDoubleClick is protected, so it is raised through reflection. Only
                       ' rows(0) is selected at that point, so its page opens in the current tab.
                       main.ListView1.GetType().GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.ListView1, {EventArgs.Empty})
                   End Sub)
            Assert.Equal({Item1, "Yahoo!オークション - デスクトップパソコン美品", "x100000001"}, Loaded(main, Item1))
            ' The tab count is taken here so that the check after the menu click proves exactly
            ' one new tab was added.
            Dim tabs As Integer = Ui.Get(Function() main.TabControl1.TabCount)
            Ui.Run(Sub()
                       rows(0).Selected = False
                       rows(1).Selected = True
                   End Sub)
            Click(main.選択中の項目を新しいタブで開くNToolStripMenuItem)
            Assert.Equal({Item2, "Yahoo!オークション - 自作パソコン高性能", "x100000002"}, Loaded(main, Item2))
            Assert.Equal(tabs + 1, Ui.Get(Function() main.TabControl1.TabCount))
        Finally
            Ui.Run(Sub() Array.ForEach(rows, Sub(r) main.ListView1.Items.Remove(r)))
            OneTab(main)
            ' A tab titled by a row's ID would mark that row [表示中] in a later fill.
            Click(main.ヘルプを開くHToolStripMenuItem)
            ' New Uri(...).AbsoluteUri turns the local file path into the file URI that the
            ' browser reports for the page.
            Loaded(main, New Uri(GodHand_A.GetAppPath() & "/system/help/SystemHelp.html").AbsoluteUri)
        End Try
    End Sub

    <Fact>
    Public Sub BrowseAndTheAddressHistory()
        Dim main As GodHand_A = MainWindow.Open()
        ' Career.dat is the address history; Go must add Item1 to it.
        Dim career As String = GodHand_A.GetAppPath() & "/system/Career.dat"
        ' first is whatever page the window showed on opening, and it is the target of the back
        ' presses below.
        Dim first As String = Loaded(main)(0)
        Go(main, Item1)
        Assert.Contains(Item1, File.ReadAllLines(career))
        ' After a finished load the progress bar must read 0.
        ProgressDone(Browser(main))
        Assert.Equal(0, Ui.Get(Function() main.ToolStripProgressBar1.Value))
        ' ToolStripButton9 must go back to first, and ToolStripButton10 must then return to Item1
        ' with its title.
        Click(main.ToolStripButton9)
        Loaded(main, first)
        Click(main.ToolStripButton10)
        Assert.Equal("Yahoo!オークション - デスクトップパソコン美品", Loaded(main, Item1)(1))
        ' Whatever these three presses do, the tab must still end on Item1.
        Click(main.ToolStripButton12, main.ToolStripButton11, main.ToolStripButton12)
        Loaded(main, Item1)
        ' Back again shows the page before the item, not the item reloaded.
        Click(main.ToolStripButton9)
        Loaded(main, first)
        ' ToolStripButton14 must lead to about:blank.
        Click(main.ToolStripButton14)
        Loaded(main, "about:blank")
        ' A site the stand-in does not serve still ends in a page, as an error page does.
        Click(main.ToolStripButton13)
        Loaded(main, "http://www.example.com/")
        ' Deleting the history must leave Career.dat with no lines.
        Click(main.履歴の削除ToolStripMenuItem)
        Assert.Empty(File.ReadAllLines(career))
    End Sub

    <Fact>
    Public Sub TabsOpenMoveAndClose()
        Dim main As GodHand_A = MainWindow.Open()
        Loaded(main)
        OneTab(main)
        ' A tab titled by its page (the help page's ヘルプ) is copied with its page's address.
        Click(main.ヘルプを開くHToolStripMenuItem)
        ' Go runs in the help tab, so tab 0 holds Item1 while its text stays ヘルプ.
        Go(main, Item1)
        Click(main.新しいタブToolStripMenuItem)
        Assert.Equal({Item1, "Yahoo!オークション - デスクトップパソコン美品", "ヘルプ"}, Loaded(main, Item1))
        Go(main, Item2)
        ' The new tab is index 1, now on Item2, so moving left lands on index 0 with Item1, and
        ' moving right returns to Item2.
        Click(main.左のタブへLToolStripMenuItem)
        Assert.Equal(0, Ui.Get(Function() main.TabControl1.SelectedIndex))
        Loaded(main, Item1)
        Click(main.右のタブへRToolStripMenuItem)
        Loaded(main, Item2)
        ' A click on the first tab's header puts its page's address in the address box.
        Ui.Run(Sub()
                   ' GetTabRect gives tab 0's header bounds, and the mouse events are placed 5
                   ' pixels inside it. OnMouseDown and OnMouseClick are protected, so they are
                   ' invoked through reflection.
                   Dim r As Drawing.Rectangle = main.TabControl1.GetTabRect(0)
                   main.TabControl1.SelectedIndex = 0
                   main.TabControl1.GetType().GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.TabControl1, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
                   main.TabControl1.GetType().GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.TabControl1, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
               End Sub)
        Assert.Equal(Item1, Ui.Get(Function() main.ToolStripComboBox1.Text))
        ' Moving right and closing the others leaves only the Item2 tab, which becomes index 0.
        Click(main.右のタブへRToolStripMenuItem, main.アクティブなタブ以外を閉じるAToolStripMenuItem)
        Assert.Equal({1, 0}, Ui.Get(Function() {main.TabControl1.TabCount, main.TabControl1.SelectedIndex}))
        Loaded(main, Item2)
        ' The one tab left is kept.
        Click(main.タブを閉じるToolStripMenuItem)
        Loaded(main, Item2)
    End Sub

    ' ユーザ切替 with id registered in ログイン設定 (GodHand_C, system\ActID.dat) under password, the
    ' only ID; neither the file nor the dialog's list shows the password.
    Private Shared Sub LogIn(ByVal main As GodHand_A, ByVal id As String, ByVal password As String)
        ' ActID.dat is emptied first so that the dialog's list holds only the new ID;
        ' LogInAndTheAccountPages saves and restores the file's contents.
        Dim ids As String = GodHand_A.GetAppPath() & "/system/ActID.dat"
        Dim shown As String() = Nothing
        File.WriteAllText(ids, "")
        ' The handler is registered before the menu click that opens GodHand_C, and it closes the
        ' dialog itself. It copies columns 1 and 2 of the first row.
        Ui.WhenOpen("GodHand_C", Sub(f)
                                     Dim c As GodHand_C = f
                                     c.TextBox1.Text = id
                                     c.TextBox2.Text = password
                                     c.Button1.PerformClick()
                                     shown = {c.ListView1.Items(0).SubItems(1).Text, c.ListView1.Items(0).SubItems(2).Text}
                                     c.Close()
                                 End Sub)
        Click(main.ログイン設定ToolStripMenuItem)
        Assert.Equal(id, shown(0))
        Assert.DoesNotContain(password, shown(1))
        Assert.DoesNotContain(";\%" & password & ";\%", File.ReadAllText(ids))
        ' The drop-down handler is private, so it is called through reflection with the first
        ' entry of ToolStripDropDownButton2.
        Ui.Run(Sub() main.GetType().GetMethod("ToolStripDropDownButton2_DropDownItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
                   Invoke(main, {main.ToolStripDropDownButton2, New ToolStripItemClickedEventArgs(main.ToolStripDropDownButton2.DropDownItems(0))}))
    End Sub

    ' The item pages the page in the selected tab links to.
    Private Shared Function Links(ByVal main As GodHand_A) As String()
        ' Gives the href of every A element that contains "/jp/auction/", in document order.
        Return Ui.Get(Function() Browser(main).Document.All.Cast(Of HtmlElement).Where(Function(e) e.TagName = "A").
                          Select(Function(e) e.GetAttribute("href")).Where(Function(h) h.Contains("/jp/auction/")).ToArray())
    End Function

    <Fact>
    Public Sub LogInAndTheAccountPages()
        Dim main As GodHand_A = MainWindow.Open()
        Loaded(main)
        ' The file is read before LogIn overwrites it, and the Finally block writes it back.
        Dim ids As String = File.ReadAllText(GodHand_A.GetAppPath() & "/system/ActID.dat")
        Try
            LogIn(main, "seller01", "sell01pw")
            Assert.Equal("http://auctions.yahoo.co.jp/jp", Loaded(main, "http://auctions.yahoo.co.jp/jp")(0))
            Click(main.入札中IToolStripMenuItem)
            ' Index 2 is the tab text, which here is the page's title.
            Assert.Equal("入札中 - Yahoo!オークション", Loaded(main, "http://openuser.auctions.yahoo.co.jp/jp/show/mystatus?select=bidding")(2))
            Assert.Equal({"http://page.auctions.yahoo.co.jp/jp/auction/x100000053"}, Links(main))
            Click(main.出品中PToolStripMenuItem)
            Loaded(main, "http://openuser.auctions.yahoo.co.jp/jp/show/mystatus?select=selling")
            ' Assert.Equal compares the sequences in order, so the selling list must show these
            ' seven IDs in exactly this order.
            Assert.Equal({"001", "004", "014", "025", "031", "039", "048"}.Select(Function(n) "http://page.auctions.yahoo.co.jp/jp/auction/x100000" & n), Links(main))
            ' A wrong password ends on the login page again, the window given back.
            LogIn(main, "seller01", "wrong")
            ' Take(2) compares only the URL and the title and ignores the tab text.
            Assert.Equal({"http://login.yahoo.co.jp/config/login", "ログイン - Yahoo! JAPAN"}, Loaded(main, "http://login.yahoo.co.jp/config/login").Take(2))
        Finally
            File.WriteAllText(GodHand_A.GetAppPath() & "/system/ActID.dat", ids)
            OneTab(main)
        End Try
    End Sub

    <Fact>
    Public Sub HelpAndBuyPages()
        Dim main As GodHand_A = MainWindow.Open()
        Loaded(main)
        Click(main.製品版の購入BToolStripMenuItem)
        Dim buy As String = New Uri(GodHand_A.GetAppPath() & "/system/help/SystemBuy.html").AbsoluteUri
        Assert.Equal(buy, Loaded(main, buy)(0))
        Click(main.ヘルプを開くHToolStripMenuItem)
        Dim help As String = New Uri(GodHand_A.GetAppPath() & "/system/help/SystemHelp.html").AbsoluteUri
        ' The help page's title and its tab's text are both ヘルプ.
        Assert.Equal({help, "ヘルプ", "ヘルプ"}, Loaded(main, help))
    End Sub
End Class
