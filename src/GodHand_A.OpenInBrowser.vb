' Opens list entries and fixed auction status pages in web browser controls hosted on the pages of
' TabControl1, or in an outside browser. Menu handlers either reuse the browser of the selected
' tab, found through GetWebBrowserIndex, or add a new tab page and pass it to LoadWebBrowserProc3.
' That method attaches the MyWebBrowser entry at the shared GlobalTabIndex counter and advances
' the counter. Each list row supplies its address in subitem 16 and its tab title in subitem 1 or
' 2. Tab mouse handlers keep the address box and the back and forward controls in step with the
' tab, and a shared helper deletes a folder tree, read-only entries included.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports Microsoft.Win32

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    Private Sub 履歴の削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 履歴の削除ToolStripMenuItem.Click
        ' Passes the trimmed address-box text to WriteAddBar with 0 as its second argument.
        WriteAddBar(Trim(ToolStripComboBox1.Text), 0)
    End Sub

    Private Sub オプションOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オプションOToolStripMenuItem.Click
        ' Opens the Internet Options control panel applet through rundll32's Control_RunDLL entry
        ' point, with its window shown normally and given focus.
        Shell("RUNDLL32.EXE SHELL32.DLL,Control_RunDLL Inetcpl.cpl", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Each auction status handler below takes the same three steps: it sets a loading caption on
    ''' the current tab, looks up that tab's browser and navigates it to a fixed page. No new tab is
    ''' made, so the page in the current tab is replaced. The handlers differ only in the address,
    ''' mostly in its select query.
    ''' </summary>
    Private Sub マイオークションMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マイオークションMToolStripMenuItem.Click
        Dim strURL As String = "http://user.auctions.yahoo.co.jp/jp/show/mystatus"
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Navigate(strURL)
    End Sub

    Private Sub 入札中IToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 入札中IToolStripMenuItem.Click

        Dim strURL As String = "http://openuser.auctions.yahoo.co.jp/jp/show/mystatus?select=bidding"
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Navigate(strURL)
    End Sub

    Private Sub 出品中PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 出品中PToolStripMenuItem.Click

        Dim strURL As String = "http://openuser.auctions.yahoo.co.jp/jp/show/mystatus?select=selling"
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Navigate(strURL)
    End Sub

    Private Sub ウォッチリストWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ウォッチリストWToolStripMenuItem.Click

        Dim strURL As String = "http://openwatchlist2.auctions.yahoo.co.jp/jp/show/mystatus?select=watchlist&watchclosed=0"
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Navigate(strURL)
    End Sub

    Private Sub 落札分BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 落札分BToolStripMenuItem.Click
        Dim strURL As String = "http://closeduser.auctions.yahoo.co.jp/jp/show/mystatus?select=won"
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Navigate(strURL)
    End Sub

    Private Sub 出品終了分EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 出品終了分EToolStripMenuItem.Click
        Dim strURL As String = "http://closeduser.auctions.yahoo.co.jp/jp/show/mystatus?select=closed&hasWinner=1"
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Navigate(strURL)
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        blnMouseDown = False
    End Sub

    ''' <summary>
    ''' A single selection reuses the current tab's browser. Two or more selections add one new tab
    ''' per row instead, so with three rows selected three tabs are added after the existing ones.
    ''' </summary>
    Private Sub 選択中の項目をブラウザで開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中の項目をブラウザで開くOToolStripMenuItem.Click
        Dim i As Integer
        Dim itemCurrent As New ListViewItem()
        ' Nothing selected means nothing to open.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub

        Dim strURL As String
        If ListView1.SelectedItems.Count = 1 Then
            itemCurrent = ListView1.SelectedItems(0)
            ' Subitem 16 holds the row's address. A row whose address is empty is skipped without
            ' touching the tab title or the check mark.
            strURL = itemCurrent.SubItems(16).Text
            If strURL <> "" Then
                ' BrowserTabText = "1" titles the tab from subitem 2; any other value titles it
                ' from subitem 1.
                If BrowserTabText = "1" Then
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                Else
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                End If
                ' With IndicationCheck = "1" the row is ticked once its address is opened.
                If IndicationCheck = "1" Then
                    itemCurrent.Checked = True
                End If
                Dim Index As Object = GetWebBrowserIndex()
                MyWebBrowser(Index).Navigate(strURL)
            End If
        Else
            ' Walks every item and tests Selected, so rows are opened in list order.
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Selected Then
                    itemCurrent = ListView1.Items(i)
                    strURL = itemCurrent.SubItems(16).Text
                    If strURL <> "" Then
                        ' The new page starts as "N_展開中....", where N is TabCount before the add,
                        ' which is the index the page will get. With tabs 0 to 2 open it reads
                        ' "3_展開中....". The caption is overwritten a few lines later.
                        Dim tbPage_TITLE As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
                        TabControl1.TabPages.Add(tbPage_TITLE)
                        ' Selecting the new tab first makes SelectedIndex point at it, so the
                        ' title lines below rename this page and not the one that was active.
                        TabControl1.SelectedIndex = TabControl1.TabCount - 1
                        If BrowserTabText = "1" Then
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                        Else
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                        End If
                        If IndicationCheck = "1" Then
                            itemCurrent.Checked = True
                        End If
                        ' TabCount - 1 is the page just added. LoadWebBrowserProc3 may remove it
                        ' again when a tab limit is reached, and the loop then goes on to the next
                        ' selected row.
                        LoadWebBrowserProc3(TabControl1.TabCount - 1, strURL)
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh WebBrowser in the WebBrowser2 field, names it after the tab index
    ''' (WebBrowser2_3 for tab 3), places it on that tab page and navigates it to bUrl. The field is
    ''' reassigned on each call, so it refers only to the control created last.
    ''' </summary>
    Private Sub LoadWebBrowserProc(ByVal bIndex As Integer, ByVal bUrl As String)
        ToolStripStatusLabel1.Text = bUrl + " 接続中....."

        WebBrowser2 = New WebBrowser
        WebBrowser2.Name = "WebBrowser2_" & bIndex
        WebBrowser2.Location = New Point(-1, 0)
        ' The control is 8 pixels smaller than TabControl1 in both directions. Anchoring all four
        ' edges keeps those margins as the tab page resizes.
        WebBrowser2.Size = New Size(TabControl1.Width - 8, TabControl1.Height - 8)
        WebBrowser2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right

        TabControl1.TabPages(bIndex).Controls.Add(WebBrowser2)

        WebBrowser2.Visible = True
        WebBrowser2.Navigate(bUrl)

    End Sub

    ''' <summary>
    ''' Same steps as LoadWebBrowserProc; only the status text differs, reporting a login check
    ''' instead of the address.
    ''' </summary>
    Private Sub LoadWebBrowserProc2(ByVal bIndex As Integer, ByVal bUrl As String)
        ToolStripStatusLabel1.Text = " ログイン認証中....."

        WebBrowser2 = New WebBrowser
        WebBrowser2.Name = "WebBrowser2_" & bIndex
        WebBrowser2.Location = New Point(-1, 0)
        WebBrowser2.Size = New Size(TabControl1.Width - 8, TabControl1.Height - 8)
        WebBrowser2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right

        TabControl1.TabPages(bIndex).Controls.Add(WebBrowser2)

        WebBrowser2.Visible = True
        WebBrowser2.Navigate(bUrl)

    End Sub

    ''' <summary>
    ''' Attaches the MyWebBrowser entry at GlobalTabIndex to the tab page at bIndex, which the
    ''' caller has already added, and navigates it. Two limits are checked first. Either one removes
    ''' that page again and returns before GlobalTabIndex advances, so a refused tab uses up no
    ''' browser entry.
    ''' </summary>
    Private Sub LoadWebBrowserProc3(ByVal bIndex As Integer, ByVal bUrl As String)

        ' When EditionMode is 0, the page count already includes the page just added, so 6 means
        ' five tabs were open before. Adding a sixth shows the GodHand_E dialog and removes that
        ' sixth page.
        If EditionMode = 0 Then
            'FreeEdition
            If TabControl1.TabPages.Count >= 6 Then


                GodHand_E.Label1.Text = "FreeEditionの最大タブ数は５つです"
                ' ShowDialog waits until the dialog is closed; the dialog is then disposed before
                ' the page is removed.
                GodHand_E.ShowDialog()
                GodHand_E.Dispose()
                TabControl1.TabPages.RemoveAt(bIndex)
                Exit Sub
            End If
        End If


        ' Indexes start at 0. With WebMaxPage = 10 the last allowed index is 9, so bIndex 10 is
        ' refused with a tray balloon shown for 3000 ms.
        If bIndex > WebMaxPage - 1 Then
            NotifyIcon1.ShowBalloonTip(3000, "タブの追加に失敗しました", "警告 【 タブの最大数は " + CStr(WebMaxPage) + " ページです 】", ToolTipIcon.Info)
            TabControl1.TabPages.RemoveAt(bIndex)
            Exit Sub
        End If

        ToolStripStatusLabel1.Text = bUrl + " 接続中....."
        MyWebBrowser(GlobalTabIndex).Name = "WebBrowser_" & bIndex
        MyWebBrowser(GlobalTabIndex).Location = New Point(0, 0)
        ' With ScriptErrorsSuppressed = False the browser shows its own script error dialogs.
        MyWebBrowser(GlobalTabIndex).ScriptErrorsSuppressed = False
        ' The height margin here is 25 pixels, against 8 for the WebBrowser2 controls.
        MyWebBrowser(GlobalTabIndex).Size = New Size(TabControl1.Width - 8, TabControl1.Height - 25)
        MyWebBrowser(GlobalTabIndex).Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right

        TabControl1.TabPages(bIndex).Controls.Add(MyWebBrowser(GlobalTabIndex))

        MyWebBrowser(GlobalTabIndex).Visible = True
        ' An empty address loads the page at HELPFILEPATH instead.
        If bUrl <> "" Then
            MyWebBrowser(GlobalTabIndex).Navigate(bUrl)
        Else
            MyWebBrowser(GlobalTabIndex).Navigate(HELPFILEPATH)
        End If
        ' Advancing only after a successful attach means the next tab gets the next MyWebBrowser
        ' entry. This method never decreases the counter.
        GlobalTabIndex += 1

    End Sub

    ''' <summary>
    ''' Uses the same attach steps as LoadWebBrowserProc3, with three differences: it checks no tab
    ''' limits, it has no fallback for an empty address, and it shows a login status text.
    ''' </summary>
    Private Sub LoadWebBrowserProc4(ByVal bIndex As Integer, ByVal bUrl As String)
        ToolStripStatusLabel1.Text = " ログイン認証中....."
        MyWebBrowser(GlobalTabIndex).Name = "WebBrowser_" & bIndex
        MyWebBrowser(GlobalTabIndex).Location = New Point(0, 0)
        MyWebBrowser(GlobalTabIndex).ScriptErrorsSuppressed = False
        MyWebBrowser(GlobalTabIndex).Size = New Size(TabControl1.Width - 8, TabControl1.Height - 25)
        MyWebBrowser(GlobalTabIndex).Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        TabControl1.TabPages(bIndex).Controls.Add(MyWebBrowser(GlobalTabIndex))

        MyWebBrowser(GlobalTabIndex).Visible = True
        MyWebBrowser(GlobalTabIndex).Navigate(bUrl)
        GlobalTabIndex += 1

    End Sub

    ''' <summary>
    ''' Clears the tab page at bIndex and puts a fresh WebBrowser2 control on it, with the same
    ''' naming, size and anchors as LoadWebBrowserProc. It does not navigate, so the page stays
    ''' blank until WebBrowser2 is sent somewhere.
    ''' </summary>
    Private Sub HoseiWebBrowserProc(ByVal bIndex As Integer)
        ' Clearing first leaves the new control as the only control on the page.
        TabControl1.TabPages(bIndex).Controls.Clear()
        ToolStripStatusLabel1.Text = " 接続中....."

        WebBrowser2 = New WebBrowser
        WebBrowser2.Name = "WebBrowser2_" & bIndex
        WebBrowser2.Location = New Point(-1, 0)
        WebBrowser2.Size = New Size(TabControl1.Width - 8, TabControl1.Height - 8)
        WebBrowser2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right


        TabControl1.TabPages(bIndex).Controls.Add(WebBrowser2)
        WebBrowser2.Visible = True

    End Sub

    ''' <summary>
    ''' Has the same body as the open-in-browser handler above, wired to a second menu item; keep
    ''' the two in step when changing either.
    ''' </summary>
    Private Sub 選択中の項目をブラウザで開くOToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中の項目をブラウザで開くOToolStripMenuItem1.Click
        Dim i As Integer
        Dim itemCurrent As New ListViewItem()
        If ListView1.SelectedItems.Count = 0 Then Exit Sub

        Dim strURL As String
        If ListView1.SelectedItems.Count = 1 Then
            itemCurrent = ListView1.SelectedItems(0)
            strURL = itemCurrent.SubItems(16).Text
            If strURL <> "" Then
                If BrowserTabText = "1" Then
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                Else
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                End If
                If IndicationCheck = "1" Then
                    itemCurrent.Checked = True
                End If
                Dim Index As Object = GetWebBrowserIndex()
                MyWebBrowser(Index).Navigate(strURL)
            End If
        Else
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Selected Then
                    itemCurrent = ListView1.Items(i)
                    strURL = itemCurrent.SubItems(16).Text
                    If strURL <> "" Then
                        Dim tbPage_TITLE As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
                        TabControl1.TabPages.Add(tbPage_TITLE)
                        TabControl1.SelectedIndex = TabControl1.TabCount - 1
                        If BrowserTabText = "1" Then
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                        Else
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                        End If
                        If IndicationCheck = "1" Then
                            itemCurrent.Checked = True
                        End If
                        LoadWebBrowserProc3(TabControl1.TabCount - 1, strURL)
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened, even when several rows are selected.
    ''' </summary>
    Private Sub InternetExplorerで開くEToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetExplorerで開くEToolStripMenuItem1.Click
        Dim itemCurrent As New ListViewItem()
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        itemCurrent = ListView1.SelectedItems(0)
        Dim stUrl As String = itemCurrent.SubItems(16).Text
        If stUrl <> "" Then
            ' DefaultBrowser = "1" hands the address to Process.Start, which opens it with the
            ' program the shell has registered for it. Any other value drives Internet Explorer
            ' through COM automation.
            If DefaultBrowser = "1" Then
                System.Diagnostics.Process.Start(stUrl)
            Else
                ' Declared As Object, so the property and method calls below are late-bound and
                ' resolved at run time.
                Dim objIE As Object
                objIE = CreateObject("InternetExplorer.application")
                objIE.FullScreen = False
                objIE.ToolBar = True
                objIE.MenuBar = True
                objIE.Visible = True
                objIE.Navigate(stUrl)
                ' Repeats until Busy turns False, then sets Visible again.
                Do : Loop While objIE.Busy
                objIE.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the handler above, wired to the second menu item.
    ''' </summary>
    Private Sub InternetExplorerで開くEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetExplorerで開くEToolStripMenuItem.Click
        Dim itemCurrent As New ListViewItem()
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        itemCurrent = ListView1.SelectedItems(0)
        Dim stUrl As String = itemCurrent.SubItems(16).Text
        If stUrl <> "" Then
            If DefaultBrowser = "1" Then
                System.Diagnostics.Process.Start(stUrl)
            Else
                Dim objIE As Object
                objIE = CreateObject("InternetExplorer.application")
                objIE.FullScreen = False
                objIE.ToolBar = True
                objIE.MenuBar = True
                objIE.Visible = True
                objIE.Navigate(stUrl)
                Do : Loop While objIE.Busy
                objIE.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the open-in-browser handlers, a single selection also gets a new tab here instead of
    ''' replacing the current page. The two branches therefore differ only in how many rows they
    ''' walk.
    ''' </summary>
    Private Sub 選択中の項目を新しいタブで開くNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中の項目を新しいタブで開くNToolStripMenuItem.Click
        Dim i As Integer
        Dim itemCurrent As New ListViewItem()
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim strURL As String
        If ListView1.SelectedItems.Count = 1 Then
            itemCurrent = ListView1.SelectedItems(0)
            strURL = itemCurrent.SubItems(16).Text
            If strURL <> "" Then
                Dim tbPage_TITLE As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
                TabControl1.TabPages.Add(tbPage_TITLE)
                TabControl1.SelectedIndex = TabControl1.TabCount - 1
                If BrowserTabText = "1" Then
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                Else
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                End If
                If IndicationCheck = "1" Then
                    itemCurrent.Checked = True
                End If
                LoadWebBrowserProc3(TabControl1.TabCount - 1, strURL)
            End If
        Else
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Selected Then
                    itemCurrent = ListView1.Items(i)
                    strURL = itemCurrent.SubItems(16).Text
                    If strURL <> "" Then
                        Dim tbPage_TITLE As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
                        TabControl1.TabPages.Add(tbPage_TITLE)
                        TabControl1.SelectedIndex = TabControl1.TabCount - 1
                        If BrowserTabText = "1" Then
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                        Else
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                        End If
                        If IndicationCheck = "1" Then
                            itemCurrent.Checked = True
                        End If
                        LoadWebBrowserProc3(TabControl1.TabCount - 1, strURL)
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Has the same body as the new-tab handler above, wired to a second menu item.
    ''' </summary>
    Private Sub 選択中の項目を新しいタブで開くNToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中の項目を新しいタブで開くNToolStripMenuItem1.Click
        Dim i As Integer
        Dim itemCurrent As New ListViewItem()
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim strURL As String
        If ListView1.SelectedItems.Count = 1 Then
            itemCurrent = ListView1.SelectedItems(0)
            strURL = itemCurrent.SubItems(16).Text
            If strURL <> "" Then
                Dim tbPage_TITLE As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
                TabControl1.TabPages.Add(tbPage_TITLE)
                TabControl1.SelectedIndex = TabControl1.TabCount - 1
                If BrowserTabText = "1" Then
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                Else
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                End If
                If IndicationCheck = "1" Then
                    itemCurrent.Checked = True
                End If
                LoadWebBrowserProc3(TabControl1.TabCount - 1, strURL)
            End If
        Else
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Selected Then
                    itemCurrent = ListView1.Items(i)
                    strURL = itemCurrent.SubItems(16).Text
                    If strURL <> "" Then
                        Dim tbPage_TITLE As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
                        TabControl1.TabPages.Add(tbPage_TITLE)
                        TabControl1.SelectedIndex = TabControl1.TabCount - 1
                        If BrowserTabText = "1" Then
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(2).Text
                        Else
                            TabControl1.TabPages(TabControl1.SelectedIndex).Text = itemCurrent.SubItems(1).Text
                        End If
                        If IndicationCheck = "1" Then
                            itemCurrent.Checked = True
                        End If
                        LoadWebBrowserProc3(TabControl1.TabCount - 1, strURL)
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' A tab whose text is empty is ignored. Otherwise keyboard focus moves into the browser of the
    ''' selected tab and then into its document.
    ''' </summary>
    Private Sub TabControl1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseClick
        If TabControl1.SelectedTab.Text = "" Then Exit Sub
        Dim Index As Object = GetWebBrowserIndex()
        MyWebBrowser(Index).Select()
        MyWebBrowser(Index).Document.Focus()
    End Sub

    ''' <summary>
    ''' Runs when a mouse button is pressed. It copies the current browser's address into the
    ''' address box, finds which tab header lies under the pointer, selects that tab and refreshes
    ''' the back and forward controls.
    ''' </summary>
    Private Sub TabControl1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseDown
        If TabControl1.SelectedTab.Text = "" Then Exit Sub
        Dim Index As Object = GetWebBrowserIndex()
        ' InStr returns 0 when the text is absent, so only addresses outside the GodHand.NET
        ' folder of the temp directory are copied into the address box.
        If InStr(MyWebBrowser(Index).Url.ToString, IO.Path.GetTempPath() & "GodHand.NET") = 0 Then ToolStripComboBox1.Text = MyWebBrowser(Index).Url.ToString

        Dim i As Integer
        For i = 0 To TabControl1.TabCount - 1
            ' GetTabRect gives the bounds of each header. The first header containing the press
            ' point is selected, and the loop stops there.
            Dim rectTab As Rectangle = TabControl1.GetTabRect(i)
            If rectTab.Contains(e.X, e.Y) Then
                TabControl1.SelectedIndex = i
                ' The toolbar button and the matching menu entry are enabled or disabled together,
                ' from CanGoBack and CanGoForward of the browser at Index.
                If MyWebBrowser(Index).CanGoBack = True Then
                    ToolStripButton9.Enabled = True
                    戻るRToolStripMenuItem.Enabled = True
                Else
                    ToolStripButton9.Enabled = False
                    戻るRToolStripMenuItem.Enabled = False
                End If
                If MyWebBrowser(Index).CanGoForward = True Then
                    ToolStripButton10.Enabled = True
                    進むFToolStripMenuItem.Enabled = True
                Else
                    ToolStripButton10.Enabled = False
                    進むFToolStripMenuItem.Enabled = False
                End If
                Exit For
            End If
        Next i
    End Sub

    '//////////////////ディレクトリ[フォルダー]を削除する
    Public Shared Sub DeleteDirectory(ByVal stDirPath As String)

        ' DirectoryInfoオブジェクトを作成する
        Dim hDirInfo As DirectoryInfo = New DirectoryInfo(stDirPath)

        ' フォルダを削除する
        DeleteDirectory(hDirInfo)
    End Sub

    ''' <summary>
    ''' Deletes a folder tree that may hold read-only entries. Files lose their read-only flag, each
    ''' subfolder is handled by a recursive call before its parent, and the folder itself is then
    ''' removed with Delete(True). A read-only entry would make that delete fail. Setting Normal on
    ''' files, or Directory on folders, also drops any other attributes they had.
    ''' </summary>
    Public Shared Sub DeleteDirectory(ByVal hDirectoryInfo As DirectoryInfo)

        ' このフォルダ内のファイルを列挙し、FileInfoオブジェクトを配列に格納する
        For Each hFileInfo As FileInfo In hDirectoryInfo.GetFiles

            ' ファイルの属性が読み取り専用かどうかの判定
            If (hFileInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then

                ' 読み取り専用を解除する
                hFileInfo.Attributes = FileAttributes.Normal
            End If
        Next

        ' フォルダ内のフォルダを列挙し、下位のフォルダも同様の操作を行う
        For Each hSubDirInfo As DirectoryInfo In hDirectoryInfo.GetDirectories
            ' Works depth-first, so each child folder has already been deleted when the parent's
            ' Delete runs.
            DeleteDirectory(hSubDirInfo)
        Next

        ' フォルダの属性が読み取り専用かどうかの判定
        If (hDirectoryInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then

            ' 読み取り専用を解除する
            hDirectoryInfo.Attributes = FileAttributes.Directory
        End If

        ' フォルダを削除
        hDirectoryInfo.Delete(True)

    End Sub

End Class
