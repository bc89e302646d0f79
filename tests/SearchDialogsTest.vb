' Search with conditions (GodHand_K2) and search from the history (GodHand_K3).
Public Class SearchDialogsTest
    Private Shared ReadOnly Bihin() As String = {"x100000001", "x100000006", "x100000013", "x100000020"}
    Private Shared ReadOnly LogFile As String = Path.Combine(GodHand_A.GetAppPath(), "system", "SerchLog.dat")

    ' Calls a private procedure of the main window, as its menus and keys do.
    Private Shared Sub Invoke(ByVal main As GodHand_A, ByVal name As String)
        main.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, Nothing)
    End Sub

    ' Selects コンピュータ > パソコン > デスクトップ, fetching the children as a node click does.
    Private Shared Function SelectDesktop() As GodHand_A
        Dim main As GodHand_A = MainWindow.Open()
        Ui.Run(Sub()
                   Dim n As TreeNode = main.TreeView1.Nodes(0)
                   For Each name As String In {"コンピュータ", "パソコン", "デスクトップ"}
                       For Each c As TreeNode In n.Nodes
                           If c.Text = name Then n = c
                       Next
                       main.TreeView1.SelectedNode = n
                       If n.Nodes.Count = 0 Then Invoke(main, "TreeViewGetChildNodes")
                   Next
               End Sub)
        Return main
    End Function

    ' Runs proc, lets answer close the dialog, and waits until a GodHand_K1 it started has closed.
    ' K1 starts when the window manager activates it.
    Private Shared Sub Run(ByVal main As GodHand_A, ByVal proc As String, ByVal dialog As String, ByVal answer As Action(Of Form))
        Ui.WhenOpen(dialog, answer)
        Ui.Run(Sub() Invoke(main, proc))
        Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of GodHand_K1).Any(), 120)
    End Sub

    ' F6 on デスクトップ: the keyword, the result choice, then 検索 or キャンセル.
    Private Shared Sub Search(ByVal main As GodHand_A, ByVal kw As String, Optional ByVal choice As String = "RadioButton1", Optional ByVal ok As Boolean = True)
        Run(main, "MakeJyoukenURLProc", "GodHand_K2",
            Sub(f)
                Dim k2 As GodHand_K2 = f
                k2.TextBox1.Text = kw
                CType(k2.GroupBox1.Controls(choice), RadioButton).Checked = True
                If ok Then k2.Button1.PerformClick() Else k2.Button2.PerformClick()
            End Sub)
    End Sub

    ' F9: selects the 美品 search in GodHand_K3 and presses button.
    Private Shared Sub History(ByVal main As GodHand_A, ByVal button As String)
        Run(main, "RirekiKensakuProc", "GodHand_K3",
            Sub(f)
                Dim k3 As GodHand_K3 = f
                For Each it As ListViewItem In k3.ListView1.Items
                    it.Selected = it.SubItems(1).Text.EndsWith("デスクトップ") AndAlso it.SubItems(2).Text = "美品"
                Next
                CType(k3.Controls(button), Button).PerformClick()
            End Sub)
    End Sub

    Private Shared Function Ids(ByVal main As GodHand_A) As String()
        Return Ui.Get(Function()
                          Dim l As New List(Of String)
                          For Each it As ListViewItem In main.ListView1.Items
                              l.Add(it.SubItems(1).Text)
                          Next
                          l.Sort()
                          Return l.ToArray()
                      End Function)
    End Function

    <Fact>
    Public Sub KeywordSearchFillsTheListAndIsLogged()
        Dim main As GodHand_A = SelectDesktop()
        File.WriteAllText(LogFile, "")
        Ui.Run(Sub() main.ListView1.Items.Clear())
        ' キャンセル and an empty keyword search nothing and log nothing.
        Search(main, "美品", ok:=False)
        Search(main, "")
        Assert.Empty(Ids(main))
        Assert.Equal("", File.ReadAllText(LogFile))

        Search(main, "美品")
        Assert.Equal(Bihin, Ids(main))
        Assert.Contains("%$|コンピュータ\パソコン\デスクトップ%$|美品%$|http://auctions.yahoo.co.jp/jp/search/auc?p=%c8%fe%c9%ca&auccat=23110&", File.ReadAllText(LogFile))
    End Sub

    ' Browser: the site's own result page (Preview.html) and a seller search open in the current tab.
    <Fact>
    Public Sub SitePageAndSellerSearchOpenInTheTab()
        Dim main As GodHand_A = SelectDesktop()
        Dim preview As String = Path.Combine(Path.GetTempPath(), "GodHand.NET", "Preview.html")
        File.Delete(preview)
        Dim tab As TabPage = Ui.Get(Function() main.TabControl1.SelectedTab)
        Dim old(Ui.Get(Function() tab.Controls.Count) - 1) As Control
        Ui.Run(Sub() tab.Controls.CopyTo(old, 0))
        Try
            For Each choice As String In {"RadioButton2", "RadioButton3"}
                Dim before As Control = Ui.Get(Function() tab.Controls(0))
                Dim text As String = Ui.Get(Function() tab.Text)
                Search(main, If(choice = "RadioButton2", "美品", "seller01"), choice)
                Dim shown As Control = Ui.Get(Function() tab.Controls(0))
                Assert.NotSame(before, shown)
                Assert.IsType(Of WebBrowser)(shown)
                ' The site's titles, "Yahoo!オークション - …", leave the tab's text (the results page read as its UTF-8).
                Dim done As String = If(choice = "RadioButton2", "Preview.html", "searchAuction?userID=seller01")
                Ui.WaitFor(Function() CType(shown, WebBrowser).ReadyState = WebBrowserReadyState.Complete AndAlso CType(shown, WebBrowser).Url.AbsoluteUri.EndsWith(done))
                Assert.Equal(text, Ui.Get(Function() tab.Text))
                BrowserTest.ProgressDone(shown)
            Next
            Assert.Contains("x100000001", File.ReadAllText(preview))
        Finally
            ' The tab's own browser goes back, so the shared window stays as it was.
            Ui.Run(Sub()
                       tab.Controls.Clear()
                       tab.Controls.AddRange(old)
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub HistoryRerunsOrChangesASearch()
        Dim main As GodHand_A = SelectDesktop()
        Search(main, "美品")
        Ui.Run(Sub() main.ListView1.Items.Clear())
        ' 閉じる changes nothing.
        History(main, "Button3")
        Assert.Empty(Ids(main))
        ' この条件で検索 fetches the list again from the site.
        History(main, "Button1")
        Assert.Equal(Bihin, Ids(main))
        ' 条件を変更して検索 opens GodHand_K2 with the keyword filled in, also where the category
        ' number is the last parameter of the logged URL.
        For Each logged As String In {"&auccat=23110&", "&auccat=23110"}
            File.WriteAllText(LogFile, File.ReadAllText(LogFile).Replace("&auccat=23110&", logged))
            Dim kw As String = Nothing
            Ui.WhenOpen("GodHand_K2", Sub(f)
                                          kw = CType(f, GodHand_K2).TextBox1.Text
                                          CType(f, GodHand_K2).Button2.PerformClick()
                                      End Sub)
            History(main, "Button2")
            Assert.Equal("美品", kw)
            Assert.Equal(Bihin, Ids(main))
        Next
    End Sub
End Class
