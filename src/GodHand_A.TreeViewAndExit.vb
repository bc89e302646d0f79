' Startup housekeeping, shutdown cleanup, browser status updates and the category tree's menu
' states for the main form. CheckSystemFiles places a DLL and creates any missing data files, so
' later readers such as WriteAddBar can open Career.dat for input. SetFormSize must run before
' SetFormPoint, because centring uses the width and height that SizeForm has just set. The Exit
' menu runs EndProcessProc, which shows GodHand_B as a progress window while it clears category
' data, saves layout to the ini file, disposes browsers, closes other forms and deletes temporary
' files.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    'ファイルのコピーをする
    Private Sub CheckSystemFiles()
        ' The DLL is copied only when it is not already in the system folder. An existing copy is
        ' never overwritten. Where there is no system folder (Mono), it stays in dll\.
        Dim SysDir As String = If(System.Environment.SystemDirectory <> "", System.Environment.SystemDirectory, GetAppPath() & "\dll")
        ' SysDir changes here from a folder into the full target file path, so the existence test
        ' and the copy both work on the DLL file itself rather than on its folder.
        SysDir = SysDir & "\Binetx.dll"
        If File.Exists(SysDir) = False Then
            ' INETDLLPATH is joined straight to the file name with no separator added, so it must
            ' already end with a path separator.
            FileCopy(INETDLLPATH & "Binetx.dll", SysDir)
        End If
        ' Opening a file for Output and closing it at once creates an empty file. Each file is
        ' created only when it is missing, so existing user data survives restarts. INETUSERID is
        ' used as a complete path, unlike the INETRIREKI folder prefix used below.
        If File.Exists(INETUSERID) = False Then
            ' File number 1 is reused for each file, which works because each file is closed
            ' before the next one is opened.
            FileOpen(1, INETUSERID, OpenMode.Output)
            FileClose(1)
        End If
        ' Career.dat has to exist because WriteAddBar opens it with OpenMode.Input, and that mode
        ' raises an error when the file is missing.
        If File.Exists(INETRIREKI & "Career.dat") = False Then '履歴バーファイル
            FileOpen(1, INETRIREKI & "Career.dat", OpenMode.Output)
            FileClose(1)
        End If

        If File.Exists(INETRIREKI & "CateList.dat") = False Then 'カテゴリ一覧用
            FileOpen(1, INETRIREKI & "CateList.dat", OpenMode.Output)
            FileClose(1)
        End If

        If File.Exists(INETRIREKI & "SerchLog.dat") = False Then '検索枠履歴バーファイル
            FileOpen(1, INETRIREKI & "SerchLog.dat", OpenMode.Output)
            FileClose(1)
        End If
    End Sub

    'フォームの大きさを設定します
    Private Sub SetFormSize()
        Dim ScreenRect As System.Drawing.Rectangle
        ScreenRect = Screen.PrimaryScreen.WorkingArea
        ' This leaves a 50-pixel margin in each dimension. For example, a working area of 1920 by
        ' 1040 gives a form of 1870 by 990.
        Me.Height = ScreenRect.Height - 50
        Me.Width = ScreenRect.Width - 50
    End Sub

    'フォームの位置を設定します
    Private Sub SetFormPoint()
        Dim ScreenRect As System.Drawing.Rectangle
        ScreenRect = Screen.PrimaryScreen.WorkingArea
        ' Only the working area's size is used, not its origin, so the offset is measured from the
        ' screen's top-left corner. With a width of 1920 and a form of 1870, Left = 25. The /
        ' operator gives a Double, and CInt then rounds it to an Integer.
        Me.Left = CInt((ScreenRect.Width - Me.Width) / 2)
        Me.Top = CInt((ScreenRect.Height - Me.Height) / 2)
    End Sub

    'アプリケーションの位置をしめず(Path)を取得します
    Public Shared Function GetAppPath() As String
        ' Location is the path of the assembly file that holds this code. GetDirectoryName strips
        ' the file name and leaves no trailing separator, which is why callers add "\dll" or
        ' "\Binetx.dll" themselves.
        Dim appPath As String = System.Reflection.Assembly.GetExecutingAssembly().Location
        Return IO.Path.GetDirectoryName(appPath)
    End Function

    'アプリケーションの位置をしめず(フルパス)を取得します
    Public Shared Function GetAppFullPath() As Object
        Dim appPath As String = System.Reflection.Assembly.GetExecutingAssembly().Location
        ' GetAppPath returns only the folder, but this returns the full path of the assembly file,
        ' file name included. The result is typed as Object.
        Return IO.Path.GetFullPath(appPath)
    End Function

    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        ' Cleanup runs before Close so that settings are written and the helper forms are closed
        ' while this form and its controls still exist.
        Call EndProcessProc()
        Me.Close()
    End Sub
    Private Sub EndProcessProc()
        ' On Error Resume Next lets each failing statement be skipped, so a fault in one cleanup
        ' step does not stop the later ones, such as saving settings or deleting files.
        On Error Resume Next
        Dim j As Integer, k As Integer, i As Integer
        Dim cal As Integer = 0
        GodHand_B.Text = "終了しています....."
        ' Each row adds 2000 to cal: a row whose first empty slot is at k adds k for the filled
        ' entries, then 2000 - k. For example, 5 filled entries add 5 + 1995. With a Maximum of
        ' 2,000,000 the bar fills after about 1000 rows.
        GodHand_B.ProgressBar1.Maximum = 2000000
        GodHand_B.ProgressBar1.Value = cal
        ' The progress window takes the main form's current opacity.
        GodHand_B.Opacity = Me.Opacity
        GodHand_B.Show()
        For j = 0 To WebMaxPage
            For k = 0 To 2000
                CateList(j).Initialize()

                ' An entry counts as filled when its CateKubun is non-empty. The first empty
                ' CateKubun marks the end of that row's data, so later slots in the row are never
                ' visited.
                If CateList(j).CateKubun(k) <> "" Then
                    CateList(j).CateKubun(k) = ""
                    CateList(j).CategoryName(k) = ""
                    CateList(j).CategoryLink(k) = ""
                    cal = cal + 1
                    ' cal is capped at Maximum before it is assigned, because setting a
                    ' ProgressBar Value above Maximum throws an exception.
                    If cal > GodHand_B.ProgressBar1.Maximum Then
                        cal = GodHand_B.ProgressBar1.Maximum
                    End If
                    GodHand_B.ProgressBar1.Value = cal
                Else
                    cal = cal + (2000 - k)
                    If cal > GodHand_B.ProgressBar1.Maximum Then
                        cal = GodHand_B.ProgressBar1.Maximum
                    End If
                    GodHand_B.ProgressBar1.Value = cal
                    ' The rest of the row is counted, so the inner k loop ends here and the outer
                    ' j loop goes on to the next row.
                    Exit For
                End If
            Next
        Next
        ' Column widths and form size are saved after the clearing loop. This happens before any
        ' form is closed, while ListView1 is still available.
        Call PutIniColumnsWidthProc()
        PutIni("SystemOption", "FormWidth", Me.Width, AUCTIONINI)
        PutIni("SystemOption", "FormHeight", Me.Height, AUCTIONINI)
        ' The loop runs from 0 to GlobalTabIndex inclusive, so MyWebBrowser is expected to hold an
        ' entry at every index up to that value. Any error at a given index is skipped by On Error
        ' Resume Next.
        For i = 0 To GlobalTabIndex
            MyWebBrowser(i).Dispose()
        Next
        GodHand_V.Close()
        GodHand_H2.Close()
        GodHand_D.Close()
        GodHand_C.Close()
        ' GodHand_B, which served as the progress window above, is closed only once all the
        ' clearing and saving is done.
        GodHand_B.Close()
        GodHand_K1.Close()
        GodHand_K2.Close()
        GodHand_K3.Close()
        ' KillState runs last, after the browsers have been disposed and the other forms closed.
        Call KillState()
    End Sub

    ''' <summary>
    ''' Columns 1 to 15 are saved under the keys Columns1 to Columns15, and column 0 is never saved.
    ''' A width of 0 is skipped, so a hidden column keeps whatever width was stored before.
    ''' ListView1 needs at least 16 columns, or Item raises an error.
    ''' </summary>
    Private Sub PutIniColumnsWidthProc()
        If Me.ListView1.Columns.Item(1).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns1", Me.ListView1.Columns.Item(1).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(2).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns2", Me.ListView1.Columns.Item(2).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(3).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns3", Me.ListView1.Columns.Item(3).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(4).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns4", Me.ListView1.Columns.Item(4).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(5).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns5", Me.ListView1.Columns.Item(5).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(6).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns6", Me.ListView1.Columns.Item(6).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(7).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns7", Me.ListView1.Columns.Item(7).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(8).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns8", Me.ListView1.Columns.Item(8).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(9).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns9", Me.ListView1.Columns.Item(9).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(10).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns10", Me.ListView1.Columns.Item(10).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(11).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns11", Me.ListView1.Columns.Item(11).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(12).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns12", Me.ListView1.Columns.Item(12).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(13).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns13", Me.ListView1.Columns.Item(13).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(14).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns14", Me.ListView1.Columns.Item(14).Width, AUCTIONINI)
        If Me.ListView1.Columns.Item(15).Width <> 0 Then _
            PutIni("ColumnsSize", "Columns15", Me.ListView1.Columns.Item(15).Width, AUCTIONINI)
    End Sub

    Private Sub KillState()
        On Error Resume Next
        ' The wildcard deletes only the files directly inside INETFILEPATH, not its subfolders.
        ' Errors, such as there being no matching files, are ignored.
        Kill(INETFILEPATH & "*.*")
        ' RmDir removes only an empty folder. If the folder is missing or still holds files, the
        ' error is ignored.
        RmDir(IO.Path.GetTempPath() & "GodHand.NET")
    End Sub

    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        ' Titles that contain the auction prefix leave the tab caption unchanged. Any other page
        ' puts its title on the currently selected tab, whichever tab that is.
        If InStr(WebBrowser2.DocumentTitle, "Yahoo!オークション - ") = 0 Then
            TabControl1.TabPages.Item(TabControl1.SelectedIndex).Text = WebBrowser2.DocumentTitle
        End If
        ' Once a load finishes, the status label shows completion with its normal icon and the
        ' progress bar is hidden, whatever AccessProgress holds.
        ToolStripStatusLabel1.Text = "完了"
        ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ToolStripProgressBar1.Visible = False
        ' The back and forward menu items and toolbar buttons are refreshed after every completed
        ' load, so they follow the browser's history.
        If WebBrowser2.CanGoBack Then
            戻るRToolStripMenuItem.Enabled = True
            ToolStripButton9.Enabled = True
        Else
            戻るRToolStripMenuItem.Enabled = False
            ToolStripButton9.Enabled = False
        End If

        If WebBrowser2.CanGoForward Then
            進むFToolStripMenuItem.Enabled = True
            ToolStripButton10.Enabled = True
        Else
            進むFToolStripMenuItem.Enabled = False
            ToolStripButton10.Enabled = False
        End If
    End Sub

    Private Sub WebBrowser2_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser2.Navigating
        ' AccessProgress is a string flag, and only the value "1" shows the bar during navigation.
        If AccessProgress = "1" Then
            ToolStripProgressBar1.Visible = True
        End If
        ToolStripStatusLabel1.Text = e.Url.ToString & " 接続中....."
        ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        ' GlobalAccessUrl keeps the URL of the latest navigation. WebBrowser2_NewWindow reads it
        ' to caption a new tab.
        GlobalAccessUrl = e.Url.ToString
        If e.Url.ToString.Length > 10 And InStr(e.Url.ToString, "res://") = 0 Then
            ToolStripComboBox1.Text = e.Url.ToString
        End If
    End Sub

    Private Sub WebBrowser2_NewWindow(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser2.NewWindow
        ' The literal text "GlobalAccessUrl" is only a first caption. It is replaced with the
        ' variable's value a few lines down.
        Dim TabPage As New System.Windows.Forms.TabPage("GlobalAccessUrl")
        TabControl1.TabPages.Add(TabPage)
        ' The new tab is always added at the end, so index TabCount - 1 selects it.
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
        TabControl1.TabPages.Item(TabControl1.TabCount - 1).Text = GlobalAccessUrl
    End Sub

    Private Sub WebBrowser2_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        ' Both values pass through CInt from Long. Maximum is set before Value so the new value is
        ' checked against the new range. The browser reports -1 when a load completes, so the value
        ' is kept within the bar's range.
        ToolStripProgressBar1.Maximum = CInt(e.MaximumProgress)
        ' Example: a CurrentProgress of 150 against a MaximumProgress of 100 becomes Min(Max(150,
        ' 0), 100) = 100.
        ToolStripProgressBar1.Value = Math.Min(Math.Max(CInt(e.CurrentProgress), ToolStripProgressBar1.Minimum), ToolStripProgressBar1.Maximum)
    End Sub

    Private Sub TreeView1_BeforeCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeCollapse
        ' Image index 0 is shown for a collapsing node and index 1 for an expanding node. Both the
        ' normal and the selected image are set, so the icon does not change when the node is
        ' selected.
        e.Node.SelectedImageIndex = 0
        e.Node.ImageIndex = 0
    End Sub

    Private Sub TreeView1_BeforeExpand1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeExpand
        e.Node.SelectedImageIndex = 1
        e.Node.ImageIndex = 1
    End Sub

    Private Sub TreeView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.Click
        ' Child nodes are fetched only when a node is selected, it has no children yet, and
        ' SingleNodeAcquire is not "0". Nodes that already have children are left to the tree's
        ' own expand and collapse.
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        If TreeView1.SelectedNode.FirstNode IsNot Nothing Then Exit Sub
        If SingleNodeAcquire = "0" Then Exit Sub
        ' The tree is disabled while TreeViewGetChildNodes runs, so it cannot be used until the
        ' fetch returns.
        TreeView1.Enabled = False
        Call TreeViewGetChildNodes()
        TreeView1.Enabled = True
    End Sub

    Private Sub TreeView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        If TreeView1.SelectedNode.FirstNode IsNot Nothing Then Exit Sub
        ' This is the same path as TreeView1_Click, but it is gated by DoubleNodeAcquire, so
        ' single-click and double-click fetching can be switched on and off separately.
        If DoubleNodeAcquire = "0" Then Exit Sub
        TreeView1.Enabled = False
        Call TreeViewGetChildNodes()
        TreeView1.Enabled = True
    End Sub

    ''' <summary>
    ''' The node under the pointer is selected for any mouse button. GetNodeAt returns Nothing over
    ''' empty space, which clears the selection.
    ''' </summary>
    Private Sub TreeView1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        'マウスの右クリック時に、ポインタのある位置のノードをアクティブノードにする

        TreeView1.SelectedNode = TreeView1.GetNodeAt(e.X, e.Y)

    End Sub

    Private Sub TreeView1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove
        Dim activeHandle As IntPtr
        ' The handler does its work only while this form is the active window, so moving the mouse
        ' over an inactive window neither takes focus nor changes the selection.
        activeHandle = GetActiveWindow()
        If Me.Handle = activeHandle Then
            Me.TreeView1.Focus()
            ' Hovering by itself changes the selected node, so the menu states worked out below
            ' always describe the node under the pointer.
            TreeView1.SelectedNode = TreeView1.GetNodeAt(e.X, e.Y)
            ' When no node is under the pointer, all eight tree menu items are disabled.
            If TreeView1.SelectedNode Is Nothing Then
                カテゴリを開くOToolStripMenuItem1.Enabled = False
                カテゴリを開くOToolStripMenuItem.Enabled = False
                カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                カテゴリを閉じるCToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem1.Enabled = False
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                Exit Sub
            End If
            ' For a node with children, only one of open and close is enabled, chosen by whether
            ' the node is already expanded.
            If Not (TreeView1.SelectedNode.FirstNode Is Nothing) Then
                If Not TreeView1.SelectedNode.IsExpanded Then
                    カテゴリを開くOToolStripMenuItem.Enabled = True
                    カテゴリを閉じるCToolStripMenuItem.Enabled = False
                Else
                    カテゴリを開くOToolStripMenuItem.Enabled = False
                    カテゴリを閉じるCToolStripMenuItem.Enabled = True
                End If
            Else
                カテゴリを開くOToolStripMenuItem.Enabled = False
                カテゴリを閉じるCToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
            End If
            ' A node whose SelectedImageIndex is 3 turns on both the search items and the
            ' get-all-items items.
            If TreeView1.SelectedNode.SelectedImageIndex = 3 Then
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = True
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = True
                条件を指定して検索KToolStripMenuItem.Enabled = True
                条件を指定して検索KToolStripMenuItem1.Enabled = True
            End If
            ' This second pass repeats the checks above and also sets the menu items whose names
            ' end in 1, which the first pass left alone.
            If TreeView1.SelectedNode Is Nothing Then
                カテゴリを開くOToolStripMenuItem1.Enabled = False
                カテゴリを開くOToolStripMenuItem.Enabled = False
                カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                カテゴリを閉じるCToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem1.Enabled = False
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                Exit Sub
            End If
            If Not (TreeView1.SelectedNode.FirstNode Is Nothing) Then
                If Not TreeView1.SelectedNode.IsExpanded Then
                    カテゴリを開くOToolStripMenuItem1.Enabled = True
                    カテゴリを開くOToolStripMenuItem.Enabled = True
                    カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                    カテゴリを閉じるCToolStripMenuItem.Enabled = False
                Else
                    カテゴリを開くOToolStripMenuItem1.Enabled = False
                    カテゴリを開くOToolStripMenuItem.Enabled = False
                    カテゴリを閉じるCToolStripMenuItem1.Enabled = True
                    カテゴリを閉じるCToolStripMenuItem.Enabled = True
                End If
            Else
                カテゴリを開くOToolStripMenuItem1.Enabled = False
                カテゴリを開くOToolStripMenuItem.Enabled = False
                カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                カテゴリを閉じるCToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
            End If
            If TreeView1.SelectedNode Is Nothing Then Exit Sub
            If TreeView1.SelectedNode.FirstNode IsNot Nothing Then
                ' The root node named Yahoo!オークション, and its direct children, disable search and
                ' get-all. Deeper nodes that have children enable search only.
                If TreeView1.SelectedNode.Text = "Yahoo!オークション" Then
                    カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                    カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                    条件を指定して検索KToolStripMenuItem.Enabled = False
                    条件を指定して検索KToolStripMenuItem1.Enabled = False
                    Exit Sub
                Else
                    If TreeView1.SelectedNode.Parent.Text = "Yahoo!オークション" Then
                        カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                        カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                        条件を指定して検索KToolStripMenuItem.Enabled = False
                        条件を指定して検索KToolStripMenuItem1.Enabled = False
                        Exit Sub
                    End If
                End If
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem.Enabled = True
                条件を指定して検索KToolStripMenuItem1.Enabled = True
                Exit Sub
            Else
                ' A leaf with image index 3 enables all four action items. Any other leaf keeps
                ' the states set above.
                If TreeView1.SelectedNode.SelectedImageIndex = 3 Then
                    カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = True
                    カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = True
                    条件を指定して検索KToolStripMenuItem.Enabled = True
                    条件を指定して検索KToolStripMenuItem1.Enabled = True
                    Exit Sub
                End If
            End If

        End If
    End Sub
    Private Sub TreeView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp
        ' While NodeCheckFlg is True, this handler leaves every menu state as it is.
        If NodeCheckFlg = True Then Exit Sub
        'コンテキストメニューの表示
        If TreeView1.SelectedNode Is Nothing Then
            カテゴリを開くOToolStripMenuItem1.Enabled = False
            カテゴリを開くOToolStripMenuItem.Enabled = False
            カテゴリを閉じるCToolStripMenuItem1.Enabled = False
            カテゴリを閉じるCToolStripMenuItem.Enabled = False
            条件を指定して検索KToolStripMenuItem.Enabled = False
            条件を指定して検索KToolStripMenuItem1.Enabled = False
            カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
            カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
            Exit Sub
        End If
        If Not (TreeView1.SelectedNode.FirstNode Is Nothing) Then
            If Not TreeView1.SelectedNode.IsExpanded Then
                カテゴリを開くOToolStripMenuItem1.Enabled = True
                カテゴリを開くOToolStripMenuItem.Enabled = True
                カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                カテゴリを閉じるCToolStripMenuItem.Enabled = False
            Else
                カテゴリを開くOToolStripMenuItem1.Enabled = False
                カテゴリを開くOToolStripMenuItem.Enabled = False
                カテゴリを閉じるCToolStripMenuItem1.Enabled = True
                カテゴリを閉じるCToolStripMenuItem.Enabled = True
            End If
        Else
            カテゴリを開くOToolStripMenuItem1.Enabled = False
            カテゴリを開くOToolStripMenuItem.Enabled = False
            カテゴリを閉じるCToolStripMenuItem1.Enabled = False
            カテゴリを閉じるCToolStripMenuItem.Enabled = False
            カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
            カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
        End If
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        If TreeView1.SelectedNode.FirstNode IsNot Nothing Then
            If TreeView1.SelectedNode.Text = "Yahoo!オークション" Then
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem.Enabled = False
                条件を指定して検索KToolStripMenuItem1.Enabled = False
                Exit Sub
            Else
                If TreeView1.SelectedNode.Parent.Text = "Yahoo!オークション" Then
                    カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                    カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
                    条件を指定して検索KToolStripMenuItem.Enabled = False
                    条件を指定して検索KToolStripMenuItem1.Enabled = False
                    Exit Sub
                End If
            End If
            カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
            カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
            条件を指定して検索KToolStripMenuItem.Enabled = True
            条件を指定して検索KToolStripMenuItem1.Enabled = True
            Exit Sub
        Else
            If TreeView1.SelectedNode.SelectedImageIndex = 3 Then
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = True
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = True
                条件を指定して検索KToolStripMenuItem.Enabled = True
                条件を指定して検索KToolStripMenuItem1.Enabled = True
                Exit Sub
            End If
        End If

        ' This point is reached only for a selected leaf whose SelectedImageIndex is not 3. Every
        ' other case exits above, so a right-click here fetches that leaf's children.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The context menu and the tree are both disabled during the fetch, so no menu command
            ' can act on the node while it is being filled.
            TreeView1.ContextMenuStrip.Enabled = False

            TreeView1.Enabled = False
            TreeViewGetChildNodes()

            TreeView1.Enabled = True
            TreeView1.ContextMenuStrip.Enabled = True

            ' The menus are worked out again because the fetch may have given the leaf children.
            ' Search is enabled whether or not the node is expanded.
            If Not (TreeView1.SelectedNode.FirstNode Is Nothing) Then
                If Not TreeView1.SelectedNode.IsExpanded Then
                    カテゴリを開くOToolStripMenuItem1.Enabled = True
                    カテゴリを開くOToolStripMenuItem.Enabled = True
                    カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                    カテゴリを閉じるCToolStripMenuItem.Enabled = False

                    条件を指定して検索KToolStripMenuItem.Enabled = True
                    条件を指定して検索KToolStripMenuItem1.Enabled = True
                Else

                    カテゴリを開くOToolStripMenuItem1.Enabled = False
                    カテゴリを開くOToolStripMenuItem.Enabled = False
                    カテゴリを閉じるCToolStripMenuItem1.Enabled = True
                    カテゴリを閉じるCToolStripMenuItem.Enabled = True
                    条件を指定して検索KToolStripMenuItem.Enabled = True
                    条件を指定して検索KToolStripMenuItem1.Enabled = True
                End If
            Else
                カテゴリを開くOToolStripMenuItem1.Enabled = False
                カテゴリを開くOToolStripMenuItem.Enabled = False
                カテゴリを閉じるCToolStripMenuItem1.Enabled = False
                カテゴリを閉じるCToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
            End If
            ' If the node's SelectedImageIndex is 3 after the fetch, all four action items are
            ' enabled.
            If TreeView1.SelectedNode.SelectedImageIndex = 3 Then
                条件を指定して検索KToolStripMenuItem.Enabled = True
                条件を指定して検索KToolStripMenuItem1.Enabled = True
                カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = True
                カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' AddMode 0 empties Career.dat, and AddMode 1 appends AddURL only if no line equals it
    ''' exactly. Any other value leaves the file unchanged. In every mode the combo box is then
    ''' reloaded from the file and shows AddURL. Example: a file holding "a" and "b" with AddURL "c"
    ''' becomes a, b, c, while AddURL "b" leaves it unchanged.
    ''' </summary>
    Private Sub WriteAddBar(ByVal AddURL As String, ByVal AddMode As Integer)
        'addMode:0=ファイルクリアー 1=追加
        Dim InputData As String
        Dim Check1 As Integer = 0, CheckData As String
        Select Case AddMode
            Case 0 'ファイルのクリアー
                FileOpen(1, INETRIREKI & "Career.dat", OpenMode.Output)
                FileClose(1)
            Case 1 '追加
                ' The scan stops at the first line that matches, so Check1 ends up as either 0 or
                ' 1.
                FileOpen(1, INETRIREKI & "Career.dat", OpenMode.Input)
                Do Until EOF(1)
                    CheckData = LineInput(1)
                    If CheckData = AddURL Then
                        Check1 = Check1 + 1
                        Exit Do
                    End If
                Loop
                FileClose(1)
                ' Append mode writes the new URL after the existing lines, so the history stays in
                ' the order the URLs were first added.
                FileOpen(2, INETRIREKI & "Career.dat", OpenMode.Append)
                If Check1 = 0 Then PrintLine(2, AddURL)
                FileClose(2)
        End Select
        ' The item list is cleared before it is reloaded, so the combo box lists exactly the
        ' file's lines, in file order.
        Me.ToolStripComboBox1.Items.Clear()
        Me.ToolStripComboBox1.Text = AddURL
        FileOpen(1, INETRIREKI & "Career.dat", OpenMode.Input)
        Do Until EOF(1)
            InputData = LineInput(1)
            ToolStripComboBox1.Items.Add(InputData)
        Loop
        FileClose(1)
    End Sub

    Private Sub 取得済みカテゴリのリセットRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取得済みカテゴリのリセットRToolStripMenuItem.Click
        TreeView1.Enabled = False
        ' Treeviewsetproc rebuilds the tree, so any categories fetched earlier are replaced. The
        ' tree stays disabled while this runs.
        Treeviewsetproc()
        TreeView1.Enabled = True
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' This menu item and ToolStripButton17 both maximise the form. WindowwoToolStripMenuItem
        ' and ToolStripButton8 both minimise it.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub WindowwoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowwoToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub 実行BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 実行BToolStripMenuItem.Click

    End Sub

    Private Sub カテゴリを開くOToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリを開くOToolStripMenuItem1.Click
        ' SelectedNode is not checked here. The mouse handlers enable these open and close items
        ' only when the selected node has children.
        TreeView1.SelectedNode.Expand()
    End Sub

    Private Sub カテゴリを閉じるCToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリを閉じるCToolStripMenuItem1.Click

        TreeView1.SelectedNode.Collapse()
    End Sub

    Private Sub カテゴリを開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリを開くOToolStripMenuItem.Click
        TreeView1.SelectedNode.Expand()
    End Sub

    Private Sub カテゴリを閉じるCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリを閉じるCToolStripMenuItem.Click
        TreeView1.SelectedNode.Collapse()
    End Sub

    Private Sub Visibledtaskform()
        ' This only removes the form from the taskbar. The window itself stays as it is.
        Me.ShowInTaskbar = False
    End Sub

End Class
