' Subcategories, all items of a category, search mode and order, and cancel: the tree and the item
' list fill from the site stand-in, started as a user starts them.
Public Class SiteJobsTest

    ' Double-clicks each node of the path below the root in turn, as the mouse does, and leaves
    ' the last one selected.
    Private Shared Function Pick(ByVal main As GodHand_A, ByVal ParamArray path() As String) As TreeNode
        ' The tree is touched only inside Ui.Get, on the UI thread, and the last node picked comes
        ' back to the test thread.
        Return Ui.Get(Function() PickOnUi(main.TreeView1, path))
    End Function

    Private Shared Function PickOnUi(ByVal tree As TreeView, ByVal path() As String) As TreeNode
        ' The walk starts at the first root node, so path names only the levels below it.
        Dim n As TreeNode = tree.Nodes(0)
        For Each t As String In path
            ' First throws when no child has the text, so a missing category fails the test right
            ' here.
            n = n.Nodes.Cast(Of TreeNode).First(Function(c) c.Text = t)
            ' Selected before the events are raised, so their handlers see this node as the
            ' current one.
            tree.SelectedNode = n
            ' OnDoubleClick and OnMouseUp are protected, so they are reached through reflection;
            ' the mouse arguments are one left click at 0,0 with no wheel delta.
            For Each ev As Object() In {New Object() {"OnDoubleClick", EventArgs.Empty}, New Object() {"OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)}}
                tree.GetType().GetMethod(ev(0), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {ev(1)})
            Next
        Next
        Return n
    End Function

    Private Shared Sub Click(ByVal ParamArray items() As ToolStripItem)
        ' All items are clicked in one UI call, in the order given, such as a mode and then a sort
        ' order.
        Ui.Run(Sub() Array.ForEach(items, Sub(i) i.PerformClick()))
    End Sub

    Private Shared Function Column(ByVal main As GodHand_A, ByVal i As Integer) As List(Of String)
        ' Reads column i of every row in list order; column 1 holds the item id.
        Return Ui.Get(Function() main.ListView1.Items.Cast(Of ListViewItem).Select(Function(it) it.SubItems(i).Text).ToList())
    End Function

    Private Shared Function Pixels(ByVal main As GodHand_A, ByVal row As Integer) As String
        Using ms As New MemoryStream
            ' Must run on the UI thread, as its callers do through Ui.Get; the row's picture,
            ' found by its ImageKey, is saved as BMP and turned into Base64 so two pictures
            ' compare as strings.
            main.AuctionPic.Images(main.ListView1.Items(row).ImageKey).Save(ms, Drawing.Imaging.ImageFormat.Bmp)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    ' 全商品を取得 (F5) on the selected leaf; with cancel, K1's cancel button once the first item is in.
    Private Shared Sub FetchAll(ByVal main As GodHand_A, Optional ByVal cancel As Boolean = False)
        Ui.Run(Sub()
                   ' The timer is made on each call but only runs when cancel is set, ticking
                   ' every 20 ms on the UI thread.
                   Dim t As New Timer With {.Interval = 20, .Enabled = cancel}
                   AddHandler t.Tick, Sub()
                                          Dim k1 As GodHand_K1 = Application.OpenForms.OfType(Of GodHand_K1).FirstOrDefault()
                                          ' Waits until K1 is open and at least one item is
                                          ' listed, so the cancel lands during the fetch.
                                          If k1 Is Nothing OrElse main.ListView1.Items.Count = 0 Then Return
                                          ' Stopped before the click so the cancel button is
                                          ' pressed only once.
                                          t.Stop()
                                          k1.ToolStripButton1.PerformClick()
                                      End Sub
                   main.カテゴリ内の全商品を取得ToolStripMenuItem.PerformClick()
               End Sub)
        WaitK1(main)
    End Sub

    ' K1 starts when it is activated, which the window manager does as it shows it.
    Private Shared Sub WaitK1(ByVal main As GodHand_A)
        ' Done once K1 has closed and the tree is enabled again, within the default 60 seconds.
        Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of GodHand_K1).Any() AndAlso main.TreeView1.Enabled)
    End Sub

    <Fact>
    Public Sub CategoryGainsSubcategoriesAndALeafEnablesFetchAll()
        Dim main As GodHand_A = MainWindow.Open()
        ' Picking ＣＤ double-clicks it, which fills in its subcategories.
        Dim cd As TreeNode = Pick(main, "音楽", "ＣＤ")
        Assert.Equal({"邦楽", "洋楽"}, Ui.Get(Function() cd.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()))
        Dim leaf As TreeNode = Pick(main, "音楽", "ＣＤ", "邦楽")
        ' The leaf gets no children and image index 3.
        Assert.Equal({0, 3}, Ui.Get(Function() {leaf.Nodes.Count, leaf.ImageIndex}))
        Assert.True(Ui.Get(Function() main.カテゴリ内の全商品を取得ToolStripMenuItem.Enabled))
    End Sub

    <Fact>
    Public Sub FetchAllFillsTheListFromEveryItemPage()
        Dim main As GodHand_A = MainWindow.Open()
        Dim sys As String = GodHand_A.GetAppPath() & "/system/"
        ' Emptied so the check at the end finds only the entry written by this fetch.
        File.WriteAllText(sys & "SerchLog.dat", "")
        ' Standard mode, in which each item's own page is read.
        Click(main.標準検索HToolStripMenuItem)
        Pick(main, "コンピュータ", "パソコン", "デスクトップ")
        FetchAll(main)
        Dim ids As List(Of String) = Column(main, 1)
        ' The ids are sorted because the fetch order is not checked; i = 1 gives "x1000000" & "01"
        ' = "x100000001", up to x100000030.
        Assert.Equal(Enumerable.Range(1, 30).Select(Function(i) "x1000000" & i.ToString("00")), ids.OrderBy(Function(s) s))
        ' From x100000001's own page: title, price, bid step, seller (rating), region.
        Dim row As Integer = ids.IndexOf("x100000001")
        ' Columns 2, 3, 4, 13 and 14 of that row: title, price, bid step, seller with rating, and
        ' region.
        Assert.Equal({"デスクトップパソコン美品", "15,000", "500", "seller01(120)", "東京都"}, {2, 3, 4, 13, 14}.Select(Function(c) Column(main, c)(row)))
        ' Every row's ImageKey is found in the AuctionPic image list.
        Assert.Equal(30, Ui.Get(Function() main.ListView1.Items.Cast(Of ListViewItem).Count(Function(it) main.AuctionPic.Images.ContainsKey(it.ImageKey))))
        ' Each row shows its own item's picture, so two rows' thumbnails differ.
        Assert.NotEqual(Ui.Get(Function() Pixels(main, 0)), Ui.Get(Function() Pixels(main, 1)))
        ' Thumbnail.html holds one img line per fetched item.
        Assert.Equal(30, File.ReadAllLines(sys & "dat/Thumbnail.html").Count(Function(l) l.Contains("<img src=")))
        ' A category fetch has no keyword, so none is logged in its place, followed by the
        ' category page's URL.
        Assert.Contains("%$|コンピュータ\パソコン\デスクトップ%$|none%$|http://auctions.yahoo.co.jp/jp/23110-category.html", File.ReadAllText(sys & "SerchLog.dat"))
    End Sub

    ' リストデータの保存 to a file chosen in the save dialog; a price such as "15,000" stays one field.
    <Fact>
    Public Sub SavedListKeepsEachCellInItsColumn()
        Dim main As GodHand_A = MainWindow.Open()
        Click(main.標準検索HToolStripMenuItem)
        Pick(main, "コンピュータ", "パソコン", "デスクトップ")
        FetchAll(main)
        Dim csv As String = Path.Combine(Path.GetTempPath(), "list-" & Guid.NewGuid().ToString("N") & ".csv")
        Ui.WhenOpen("DialogForm", Sub(f)
                                      ' The file name box is the one combo box that can be typed
                                      ' into; its AcceptButton then saves.
                                      f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = csv
                                      CType(f.AcceptButton, Button).PerformClick()
                                  End Sub)
        Click(main.リストデータの保存PToolStripMenuItem)
        Dim rows As New List(Of String())
        ' Quoted fields are honoured, so "15,000" reads back as one field instead of two.
        Using p As New FileIO.TextFieldParser(csv) With {.Delimiters = {","}, .HasFieldsEnclosedInQuotes = True}
            While Not p.EndOfData
                rows.Add(p.ReadFields())
            End While
        End Using
        File.Delete(csv)
        ' One row more than the 30 items fetched.
        Assert.Equal(31, rows.Count)
        Assert.All(rows, Sub(r) Assert.Equal(16, r.Length))
        ' Skip(2).Take(3) gives fields 2 to 4 of x100000001's row: title, price and bid step.
        Assert.Equal({"デスクトップパソコン美品", "15,000", "500"}, rows.First(Function(r) r(1) = "x100000001").Skip(2).Take(3))
        ' The preview tab it opened is the one left.
        Click(main.アクティブなタブ以外を閉じるAToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub FastModesFillTheListFromTheListingInTheChosenOrder()
        Dim main As GodHand_A = MainWindow.Open()
        Try
            Pick(main, "コンピュータ", "パソコン", "デスクトップ")
            Click(main.簡易検索KToolStripMenuItem, main.現在価格が安い順DToolStripMenuItem)
            FetchAll(main)
            ' Commas are removed so "15,000" becomes 15000 and the prices compare as numbers.
            Dim prices As List(Of Integer) = Column(main, 3).Select(Function(s) CInt(s.Replace(",", ""))).ToList()
            ' The list equals its own ascending sort only if it was already in that order.
            Assert.Equal(prices.OrderBy(Function(p) p), prices)
            ' No item page was read: the bid step is left empty.
            Assert.Equal(Enumerable.Repeat("", 30), Column(main, 4))
            Click(main.神速モードで検索神速GToolStripMenuItem, main.現在価格が高い順EToolStripMenuItem)
            FetchAll(main)
            prices = Column(main, 3).Select(Function(s) CInt(s.Replace(",", ""))).ToList()
            ' The count is checked because an empty list would pass the order check too.
            Assert.Equal(30, prices.Count)
            Assert.Equal(prices.OrderByDescending(Function(p) p), prices)
        Finally
            ' The shared window is set back to standard mode and standard order for the tests that
            ' follow, even when an assertion fails.
            Click(main.標準検索HToolStripMenuItem, main.Yahooオークション標準HToolStripMenuItem)
        End Try
    End Sub

    <Fact>
    Public Sub CancelStopsARunningFetch()
        Dim main As GodHand_A = MainWindow.Open()
        Click(main.標準検索HToolStripMenuItem)
        Pick(main, "コンピュータ", "パソコン", "デスクトップ")
        FetchAll(main, True)
        ' At least one item, since the timer waits for one, and fewer than all 30.
        Assert.InRange(Ui.Get(Function() main.ListView1.Items.Count), 1, 29)
    End Sub

    <Fact>
    Public Sub SearchWithNoHitsEndsInTheFailureMessage()
        Dim main As GodHand_A = MainWindow.Open()
        Pick(main, "コンピュータ", "パソコン", "デスクトップ")
        ' The search dialog is answered with the keyword テスト and its 検索 button.
        Ui.WhenOpen("GodHand_K2", Sub(f)
                                      DirectCast(f, GodHand_K2).TextBox1.Text = "テスト"
                                      DirectCast(f, GodHand_K2).Button1.PerformClick()
                                  End Sub)
        Ui.Run(Sub() main.条件を指定して検索KToolStripMenuItem.PerformClick())
        ' Waits for K1 to close before looking for the message.
        WaitK1(main)
        ' K1's balloon: カテゴリの取得に失敗しました, with the site's no-hits status.
        Ui.WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text.Contains("一致する商品はありませんでした")))
        ' A search with no hits leaves the list empty.
        Assert.Equal(0, Ui.Get(Function() main.ListView1.Items.Count))
    End Sub
End Class
