' Exports the result list to CSV, logs a stored account in by driving the site's login form in a
' browser tab, and handles menu, tree-icon and settings commands for the main form. The CSV export
' writes the file, copies it to INETFILEPATH and opens that copy in a new tab. The login waits on
' page loads by polling ReadyState and pumping messages with Application.DoEvents on the UI
' thread. Shared form flags tie the parts together: CsvPreviewFlg, PicturePreview and ThumbPreview
' are set before a page loads and read by MyWebBrowser_DocumentCompleted to title the tab.
' ChangeSetting and ListViewResetFlg decide whether closing the settings dialog rebuilds the form.
Option Explicit On
Imports System.Windows.Forms
Imports System.Net.Dns
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Web

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

#Region " CSV操作 "
    ''' <summary>
    ''' Writes every ListView1 row to a CSV file the user picks, copies it to CsvData.txt under
    ''' INETFILEPATH, and opens that copy in a new tab titled "CSVプレビュー". File number 1 is used for
    ''' output, so no other file may be open on that number while this runs. Cancelling the dialog
    ''' leaves no file and no tab.
    ''' </summary>
    Private Sub SaveListDataProc()
        Dim myNewPage As New TabPage(TabControl1.TabCount & "_展開中....")
        Dim saveFileDialog1 As New SaveFileDialog
        Dim intii As Integer
        Dim strData As String = ""
        Dim intProgressCnt As Integer = 0
        Dim intROOP As Integer
        Dim strSelectingFilePath As String = ""
        Dim strPreviewFolder As String = INETFILEPATH
        Dim strHeaderLine As String = ""

        strData = ""
        'フォルダ指定画面の設定
        saveFileDialog1.Filter = _
            "CSVファイル(*.csv)|*.csv|すべてのファイル(*.*)|*.*"
        ' The default name is "GH" followed by the year, month and day joined together, with no
        ' zero padding.
        saveFileDialog1.FileName = "GH" & Now.Year & Now.Month & Now.Day & ".csv"
        saveFileDialog1.Title = "リストデータの保存 -【神の手 Auction】"
        'フォルダ指定ダイアログの表示
        strSelectingFilePath = ""
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then strSelectingFilePath = saveFileDialog1.FileName
        If strSelectingFilePath = "" Then Exit Sub

        ' The bar is shown only when AccessProgress is "1", but its range and value are updated
        ' either way.
        If AccessProgress = "1" Then ToolStripProgressBar1.Visible = True
        With ToolStripProgressBar1
            .Maximum = ListView1.Items.Count
            .Value = 0
        End With
        ToolStripStatusLabel1.Text = "チェックされた項目を削除しています....."
        ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b

        ' OpenMode.Output creates the file or truncates an existing one.
        FileOpen(1, strSelectingFilePath, OpenMode.Output)
        ' Column 0's heading is replaced by "No", which matches the 1-based row number written as
        ' each row's first field.
        strHeaderLine = "No"
        ' The header and every row must use the same column set (all 1 to 15, or only 1, 2, 3, 6,
        ' 7); otherwise the values shift under the wrong headings. A cell is written through
        ' CsvField, so a comma in it (a price such as "15,000") stays in its own field.
        If SearchSpeedPlus = "0" Then
            ' Columns(1) to Columns(15) must exist, and every item needs subitems up to index 15,
            ' or the indexing throws.
            For intROOP = 1 To 15
                strHeaderLine = strHeaderLine & "," & ListView1.Columns(intROOP).Text
            Next
        Else
            For intROOP = 1 To 15
                Select Case intROOP
                    Case 1, 2, 3, 6, 7
                        strHeaderLine = strHeaderLine & "," & ListView1.Columns(intROOP).Text
                    Case Else
                End Select
            Next
        End If

        PrintLine(1, strHeaderLine)
        For intii = 0 To ListView1.Items.Count - 1
            ' Implicit conversion turns the zero-based index into a 1-based row number, so the
            ' third item starts with "3".
            strData = intii + 1
            If SearchSpeedPlus = "0" Then
                For intROOP = 1 To 15
                    ' When a cell contains "[表示中]", Mid(...,7) drops its first six characters.
                    ' That removes the five-character marker and the character after it, provided
                    ' the marker opens the text.
                    If InStr(ListView1.Items(intii).SubItems(intROOP).Text, "[表示中]") > 0 Then
                        strData = strData & "," & CsvField(Mid(ListView1.Items(intii).SubItems(intROOP).Text, 7))
                    Else
                        strData = strData & "," & CsvField(ListView1.Items(intii).SubItems(intROOP).Text)
                    End If
                Next
            Else
                For intROOP = 1 To 15
                    Select Case intROOP
                        Case 1, 2, 3, 6, 7
                            If InStr(ListView1.Items(intii).SubItems(intROOP).Text, "[表示中]") > 0 Then
                                strData = strData & "," & CsvField(Mid(ListView1.Items(intii).SubItems(intROOP).Text, 7))
                            Else
                                strData = strData & "," & CsvField(ListView1.Items(intii).SubItems(intROOP).Text)
                            End If
                        Case Else
                    End Select
                Next
            End If
            PrintLine(1, strData)
            strData = ""
            intProgressCnt = intProgressCnt + 1
            ' Both the count and Maximum follow the item count, so the count never passes Maximum;
            ' the clamp keeps Value inside the bar's range regardless.
            If ToolStripProgressBar1.Maximum < intProgressCnt Then
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Maximum
            Else
                ToolStripProgressBar1.Value = intProgressCnt
            End If
        Next
        ' The file must be closed before FileCopy so that the copy holds every written line.
        FileClose(1)
        FileCopy(strSelectingFilePath, strPreviewFolder & "CsvData.txt")
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = "完了"
        ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ' MyWebBrowser_DocumentCompleted reads CsvPreviewFlg, names the tab "CSVプレビュー" once the
        ' preview has loaded, and then clears the flag.
        CsvPreviewFlg = True
        ' The new tab is appended and selected before LoadWebBrowserProc3 receives its index,
        ' TabCount - 1.
        TabControl1.TabPages.Add(myNewPage)
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
        TabControl1.TabPages(TabControl1.SelectedIndex).Text = "CSVプレビュー"
        LoadWebBrowserProc3(TabControl1.TabCount - 1, strPreviewFolder & "CsvData.txt")
        BalloonTipLoad(3000, "リストデータ保存", "ステータス", "データの保存が完了しました。")
    End Sub
    ''' <summary>
    ''' One CSV field: a value holding a comma, a quote or a line break is quoted, with its quotes
    ''' doubled; any other value is written as it is.
    ''' </summary>
    Private Function CsvField(ByVal Value As String) As String
        ' For example, 15,000 comes back wrapped in quotes, a"b becomes "a""b" in quotes, and
        ' plain text is returned unchanged.
        If Value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return Value
        Return """" & Replace(Value, """", """""") & """"
    End Function
#End Region

#Region " 機能拡張 "
    ''' <summary>
    ''' Sec is the balloon timeout in milliseconds passed to ShowBalloonTip. mState and mNaiyou are
    ''' joined with a full-width space and 【 】 brackets to form the body text.
    ''' </summary>
    Private Sub BalloonTipLoad(ByVal Sec As Integer, ByVal mTitle As String, ByVal mState As String, ByVal mNaiyou As String)
        NotifyIcon1.ShowBalloonTip(Sec, mTitle, mState & "　 【 " & mNaiyou & " 】", ToolTipIcon.Info)
    End Sub
#End Region

#Region "Yahooログイン設定 "
    ''' <summary>
    ''' SetUserIDDrop runs only after the modal dialog has closed, so the ID dropdown is refreshed
    ''' after any changes made in it.
    ''' </summary>
    Private Sub ログイン設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ログイン設定ToolStripMenuItem.Click
        YahooLoginSetting()
        SetUserIDDrop()
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        YahooLoginSetting()
        SetUserIDDrop()
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until GodHand_C closes. The dialog takes the main form's opacity and is
    ''' disposed explicitly, because a form shown modally is not disposed when it closes.
    ''' </summary>
    Private Sub YahooLoginSetting()
        Dim newDialog3 = New GodHand_C()
        newDialog3.Opacity = Me.Opacity
        newDialog3.ShowDialog(Me)
        newDialog3.Dispose()
    End Sub
#End Region

#Region "メニュー機能等 "
    Private Sub Windowを最大化するToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Windowを最大化するToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub Windowを最小化するWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Windowを最小化するWToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        RirekiKensakuProc()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' An empty list returns before the save dialog opens, so no header-only file is written.
        If ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        SaveListDataProc()
    End Sub
    ''' <summary>
    ''' Logs the chosen ID in. It looks up the stored password in INETUSERID, marks the item online,
    ''' navigates WebBrowser1 to the logout URL, opens the login page in a new tab, fills the
    ''' "login" and "passwd" fields and submits the first form. ProgressBar1 on the GodHand_D window
    ''' moves through steps 0 to 7 along the way.
    ''' </summary>
    Private Sub ToolStripDropDownButton2_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStripDropDownButton2.DropDownItemClicked
        Dim mURL As String
        Dim newDialog1 As New GodHand_D
        Dim myNewPage As New TabPage(TabControl1.TabCount & "_ログイン認証中....")
        Dim strFromIDFile As String
        Dim strUserID As String
        Dim strInputLine As String
        Dim intROOP As Integer

        strUserID = Trim(e.ClickedItem.Text)
        strFromIDFile = ""
        strInputLine = ""
        ' Blank text and the placeholder item "ログインＩＤ未登録" both mean no stored ID, so nothing is
        ' done.
        If strUserID = "" Or strUserID = "ログインＩＤ未登録" Then
            Exit Sub
        End If
        ' Like SaveListDataProc, this uses file number 1, here for input.
        FileOpen(1, INETUSERID, OpenMode.Input)
        Do Until EOF(1)
            strInputLine = LineInput(1)
            ' Requiring the ID plus its marker at position 1 keeps "abc" from matching a line that
            ' starts "abcd;\%". The first matching line wins.
            If (InStr(strInputLine, strUserID & ";\%") = 1) Then
                ' Each ID line holds the password between the first two ";\%" markers; +3 skips
                ' the marker itself, so "id;\%pw;\%" yields "pw". The line whose first field is
                ' the ID is taken.
                strInputLine = Mid(strInputLine, InStr(strInputLine, ";\%") + 3)
                ' The line must contain a second marker after the password. The trimmed text is
                ' passed through UnprotectPass before it is used.
                strInputLine = Mid(strInputLine, 1, InStr(strInputLine, ";\%") - 1)
                strFromIDFile = UnprotectPass(Trim(strInputLine))
                Exit Do
            End If
        Loop
        FileClose(1)
        ' If no line matched or the password is empty, the method exits before any icon or browser
        ' change.
        If strFromIDFile = "" Then
            Exit Sub
        End If

        ' Every item is reset to the offline image, and only the clicked item then gets the online
        ' image.
        For intROOP = 0 To ToolStripDropDownButton2.DropDownItems.Count - 1
            ToolStripDropDownButton2.DropDownItems(intROOP).Image = My.Resources.status_offline
        Next
        e.ClickedItem.Image = My.Resources.status_online

        ' Disabling the form blocks clicks that DoEvents would otherwise deliver during the waits
        ' below.
        Me.Enabled = False
        Try

            mURL = "http://login.yahoo.co.jp/config/login?.lg=jp&.intl=jp&logout=1&.src=www&.done=http://www.yahoo.co.jp"
            newDialog1.ToolStripLabel7.Text = "Yahoo!オークションログアウト中..."
            newDialog1.ToolStripLabel8.Text = Mid(mURL, 1, 40)
            newDialog1.ProgressBar1.Maximum = 7
            newDialog1.ProgressBar1.Value = 0
            newDialog1.Opacity = Me.Opacity
            newDialog1.Show()
            WebBrowser1.Navigate(mURL)
            ' DoEvents lets the browser process its load on this thread; without it, ReadyState
            ' would never reach Complete.
            Do While WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
                ToolStripStatusLabel1.Text = "Yahoo!オークションログアウト中..."
                ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
                Threading.Thread.Sleep(50)
                Application.DoEvents()
                newDialog1.ProgressBar1.Value = 1
            Loop
            newDialog1.ProgressBar1.Value = 2
            ' These pauses are fixed delays between steps and are not tied to any page event.
            Threading.Thread.Sleep(500)
            mURL = "http://login.yahoo.co.jp/config/login?.src=auc&.pd=&.protoctl=&.v=0&.last=&promo=&.intl=jp&.bypass=&.partner=&pkg=&stepid=&.done=http%3A//auctions.yahoo.co.jp/jp"
            newDialog1.ToolStripLabel7.Text = "Yahoo!オークションログイン認証中..."
            newDialog1.ToolStripLabel8.Text = Mid(mURL, 1, 40)
            newDialog1.ProgressBar1.Value = 3
            TabControl1.TabPages.Add(myNewPage)
            TabControl1.SelectedIndex = TabControl1.TabCount - 1
            TabControl1.TabPages(TabControl1.TabCount - 1).Text = mURL
            ' The loop and the fill-in steps below address the new tab's browser as
            ' MyWebBrowser(GlobalTabIndex - 1), so that index must point at the page opened here.
            LoadWebBrowserProc4(TabControl1.TabCount - 1, mURL)
            Do While MyWebBrowser(GlobalTabIndex - 1).ReadyState <> WebBrowserReadyState.Complete
                ToolStripStatusLabel1.Text = "Yahoo!オークションログイン認証中..."
                ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
                Threading.Thread.Sleep(50)
                Application.DoEvents()
                newDialog1.ProgressBar1.Value = 4
            Loop
            newDialog1.ProgressBar1.Value = 5
            Threading.Thread.Sleep(200)
            newDialog1.ToolStripLabel7.Text = "Yahoo!オークションログイン実行中..."
            newDialog1.ToolStripLabel8.Text = Mid(mURL, 1, 39)
            ' GetElementsByName(...)(0) takes the first element with each name. If the page lacks
            ' one, the call throws out of the Try before the submit.
            MyWebBrowser(GlobalTabIndex - 1).Document.All.GetElementsByName("login")(0).InnerText = strUserID
            MyWebBrowser(GlobalTabIndex - 1).Document.All.GetElementsByName("passwd")(0).InnerText = strFromIDFile
            MyWebBrowser(GlobalTabIndex - 1).Document.Forms(0).InvokeMember("submit")
            newDialog1.ProgressBar1.Value = 6
            ' The pause lets the submitted navigation start, so the following loop does not see
            ' the old page's Complete state and exit at once.
            Threading.Thread.Sleep(500)
            Do While MyWebBrowser(GlobalTabIndex - 1).ReadyState <> WebBrowserReadyState.Complete
                Threading.Thread.Sleep(50)
                Application.DoEvents()
            Loop
            newDialog1.ProgressBar1.Value = 7
            Threading.Thread.Sleep(50)
        Finally
            ' The form is enabled and the progress window closed even when a step above fails.
            Me.Enabled = True
            newDialog1.Close()
        End Try
        ' Brings the main form back to the front after the progress window has closed.
        Me.Activate()
    End Sub
    Private Sub 過去の検索履歴から検索RToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 過去の検索履歴から検索RToolStripMenuItem1.Click
        RirekiKensakuProc()
    End Sub
    ''' <summary>
    ''' Late-binds the WScript.Shell COM object to write a .lnk file on the user's desktop that
    ''' points at GetAppFullPath(). The shortcut's file name depends on EditionMode being 0, 1 or 2.
    ''' </summary>
    Private Sub デスクトップショートカットを作成DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles デスクトップショートカットを作成DToolStripMenuItem.Click
        Dim wsh As Object
        Dim sc As Object
        Dim desktopPath As String
        Dim linkFileName As String

        wsh = CreateObject("WScript.Shell")
        desktopPath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        linkFileName = ""
        Select Case EditionMode
            Case 0
                linkFileName = desktopPath & "\神の手Auction Free Edition.lnk"
            Case 1
                linkFileName = desktopPath & "\神の手Auction Standard Edition.lnk"
            Case 2
                linkFileName = desktopPath & "\神の手Auction Professional Edition.lnk"
        End Select
        sc = wsh.CreateShortcut(linkFileName)
        sc.Description = "説明(省略可能)"
        sc.TargetPath = GetAppFullPath()
        sc.Save()

        ' The balloon appears only when ShortCutPopup is "1".
        If ShortCutPopup = "1" Then NotifyIcon1.ShowBalloonTip(3000, "デスクトップにショートカットを作成しました", _
                                "ショートカット名　 【 神の手 Auction 】", ToolTipIcon.Info)
    End Sub
    Private Sub 過去の検索履歴から検索RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 過去の検索履歴から検索RToolStripMenuItem.Click
        RirekiKensakuProc()
    End Sub
#End Region

#Region "WebBrowserコントロール関連 "
    ''' <summary>
    ''' Has no Handles clause, so it runs only for browsers it is attached to at runtime. It records
    ''' the target in GlobalAccessUrl and shows it in the status bar.
    ''' </summary>
    Private Sub MyWebBrowser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        If AccessProgress = "1" Then ToolStripProgressBar1.Visible = True
        ToolStripStatusLabel1.Text = e.Url.ToString & " 接続中....."
        ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        GlobalAccessUrl = e.Url.ToString
        If e.Url.ToString.Length > 10 And InStr(e.Url.ToString, "res://") = 0 And InStr(e.Url.ToString, IO.Path.GetTempPath() & "GodHand.NET") = 0 Then
            ToolStripComboBox1.Text = e.Url.ToString
        End If
    End Sub
    Private Sub MyWebBrowser_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    ''' <summary>
    ''' Finishes a load in the browser that GetWebBrowserIndex returns. It titles the selected tab,
    ''' resets the status bar and progress bar, focuses the document and syncs the back and forward
    ''' controls, then calls ListDispCheckChgColorAndText.
    ''' </summary>
    Private Sub MyWebBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        Dim WebBrowserIndex = GetWebBrowserIndex()
        ' A document title containing this prefix leaves the tab text unchanged.
        If InStr(MyWebBrowser(WebBrowserIndex).DocumentTitle, "Yahoo!オークション - ") = 0 Then
            TabControl1.TabPages(TabControl1.SelectedIndex).Text = MyWebBrowser(WebBrowserIndex).DocumentTitle
        End If
        ' An empty tab title or one containing ".csv" marks a local preview. The first flag found
        ' set, checked in the order picture, thumbnail, CSV, names the tab and is cleared, so each
        ' completion consumes one flag.
        If TabControl1.TabPages(TabControl1.SelectedIndex).Text = "" Or InStr(TabControl1.TabPages(TabControl1.SelectedIndex).Text, ".csv") > 0 Then
            If PicturePreview = True Then
                TabControl1.TabPages(TabControl1.SelectedIndex).Text = "商品画像プレビュー"
                PicturePreview = False
            ElseIf ThumbPreview = True Then
                TabControl1.TabPages(TabControl1.SelectedIndex).Text = "サムネイル画像一覧"
                ThumbPreview = False
            ElseIf CsvPreviewFlg = True Then
                TabControl1.TabPages(TabControl1.SelectedIndex).Text = "CSVプレビュー"
                CsvPreviewFlg = False
            End If
        End If

        ' The document title replaces the tab text only when that text is exactly "展開中...." and
        ' NewWindowFlg is set.
        If TabControl1.TabPages(TabControl1.SelectedIndex).Text = "展開中...." AndAlso NewWindowFlg = True Then
            TabControl1.TabPages(TabControl1.SelectedIndex).Text = MyWebBrowser(WebBrowserIndex).DocumentTitle
            NewWindowFlg = False
        End If
        ToolStripStatusLabel1.Text = "完了"
        ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ToolStripProgressBar1.Visible = False
        MyWebBrowser(WebBrowserIndex).Select()
        MyWebBrowser(WebBrowserIndex).Document.Focus()
        ' After every load, back and forward are enabled from the browser's history state, which
        ' keeps the menu items and toolbar buttons in step.
        If MyWebBrowser(WebBrowserIndex).CanGoBack Then
            戻るRToolStripMenuItem.Enabled = True
            ToolStripButton9.Enabled = True
        Else
            戻るRToolStripMenuItem.Enabled = False
            ToolStripButton9.Enabled = False
        End If
        If MyWebBrowser(WebBrowserIndex).CanGoForward Then
            進むFToolStripMenuItem.Enabled = True
            ToolStripButton10.Enabled = True
        Else
            進むFToolStripMenuItem.Enabled = False
            ToolStripButton10.Enabled = False
        End If
        ListDispCheckChgColorAndText()
    End Sub
    Private Sub MyWebBrowser_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ' The tabs' browsers show their progress on the same bar as WebBrowser2.
        WebBrowser2_ProgressChanged(sender, e)
    End Sub
#End Region

#Region " フォームウィンドウデコレート関連 "
    Private Sub TabControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseMove
        Dim WebBrowserIndex = GetWebBrowserIndex()
    End Sub
    Private Sub SplitContainer2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer2.MouseMove
        Dim WebBrowserIndex = GetWebBrowserIndex()
    End Sub
#End Region

#Region " アイコンメニュー選択処理 "
    ''' <summary>
    ''' Each icon handler disables TreeView1, swaps its ImageList, rebuilds the nodes with
    ''' Treeviewsetproc and re-enables the tree, then stores a code string in TreeViewIcon. The
    ''' codes do not follow menu order: this handler stores "2", while the ImageList1 handler stores
    ''' "1".
    ''' </summary>
    Private Sub カテゴリBook１BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリBook１BToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu1
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "2"
    End Sub
    Private Sub カテゴリブックAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリブックAToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = ImageList1
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "1"
    End Sub
    Private Sub カテゴリブックCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリブックCToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu2
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "3"
    End Sub
    Private Sub フォルダDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォルダDToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu3
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "4"
    End Sub
    Private Sub ドアEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ドアEToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu4
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "6"
    End Sub
    Private Sub へんな昆虫FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles へんな昆虫FToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu5
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "7"
    End Sub
    Private Sub ニコちゃんGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ニコちゃんGToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu6
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "8"
    End Sub
    Private Sub 地球HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 地球HToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu7
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "9"
    End Sub
    Private Sub ＲＳＳIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ＲＳＳIToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu8
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "10"
    End Sub
    Private Sub レイヤJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles レイヤJToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu9
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "11"
    End Sub
    Private Sub ショッピングカートKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ショッピングカートKToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu10
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "12"
    End Sub
    Private Sub 豆電球LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 豆電球LToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu11
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "13"
    End Sub
    ''' <summary>
    ''' BookMenu12 records "5" here, not the number after the previous handler's.
    ''' </summary>
    Private Sub フォルダそのToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォルダそのToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu12
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "5"
    End Sub
    Private Sub 地球ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 地球ToolStripMenuItem.Click
        TreeView1.Enabled = False
        TreeView1.ImageList = BookMenu13
        Treeviewsetproc()
        TreeView1.Enabled = True
        TreeViewIcon = "14"
    End Sub
#End Region

#Region "システム設定ボタン"
    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' ChangeSetting is cleared before GodHand_S opens, so FormResettingProc rebuilds the form only
    ''' if ChangeSetting is True once the dialog closes.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim newDialog2 As GodHand_S

        newDialog2 = New GodHand_S
        ChangeSetting = False
        newDialog2.Opacity = Me.Opacity
        newDialog2.ShowDialog(Me)
        newDialog2.Dispose()
        FormResettingProc()
    End Sub
    Private Sub システム設定OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles システム設定OToolStripMenuItem.Click
        Dim newDialog2 As GodHand_S

        newDialog2 = New GodHand_S
        ChangeSetting = False
        newDialog2.Opacity = Me.Opacity
        newDialog2.ShowDialog(Me)
        newDialog2.Dispose()
        FormResettingProc()
    End Sub
    ''' <summary>
    ''' Reloads settings and rebuilds the form, but only when ChangeSetting is True. LoadXMLSetting
    ''' runs first so every later step sees the new values. The list, tree and form stay disabled
    ''' until all steps finish, and SortJikkouFlg is cleared afterwards.
    ''' </summary>
    Private Sub FormResettingProc()
        If ChangeSetting = False Then Exit Sub
        ListView1.Enabled = False
        TreeView1.Enabled = False
        Me.Enabled = False
        Call LoadXMLSetting()
        Call ListViewResetProc()
        Call FormBootSettingProc()
        Call TotalCoordinateProc()
        Call SetListViewColor()
        Call SetTreeVIewIcons()
        Call Treeviewsetproc()
        Call CareerLoad()
        Call SetListViewProc()
        Call SetStatusBarProc()
        Me.Enabled = True
        ListView1.Enabled = True
        TreeView1.Enabled = True
        SortJikkouFlg = False
    End Sub
    ''' <summary>
    ''' Recreates ListView1, but only when ListViewResetFlg is set. The old control is disposed, and
    ''' a new one is built, sorted, sized for PanelType, styled from DrawGrdLine and added to
    ''' SplitContainer2.Panel1. The flag is then cleared, so later settings changes skip the
    ''' rebuild.
    ''' </summary>
    Private Sub ListViewResetProc()
        If ListViewResetFlg = True Then
            ListView1.Dispose()
            ListView1 = New ListView()
            ListView1.View = View.Details
            ' The new instance gets its ColumnClick handler attached here.
            AddHandler ListView1.ColumnClick, AddressOf Me.ListView1_ColumnClick
            listViewItemSorter = New ListViewItemComparer
            ' Two comparer modes are supplied: string, then integer.
            listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() _
                    {ListViewItemComparer.ComparerMode.String, _
                    ListViewItemComparer.ComparerMode.Integer}
            ListView1.ListViewItemSorter = listViewItemSorter
            ListView1.Sort()
            ListView1.Height = SplitContainer2.Panel1.Height - 2
            If PanelType = 0 Then
                ToolStrip2.Anchor = (AnchorStyles.Top Or AnchorStyles.Left)
                ToolStrip2.Dock = DockStyle.Top
                ' The Double result is converted to Integer on assignment; for a height of 460,
                ' 460 / 2.3 gives 200.
                SplitContainer2.SplitterDistance = SplitContainer2.Height / 2.3
                ListView1.Width = SplitContainer2.Panel1.Width - 159
            Else
                ToolStrip2.Anchor = (AnchorStyles.Left Or AnchorStyles.Top Or _
                    AnchorStyles.Right Or AnchorStyles.Bottom)
                ' The same conversion applies here: a width of 500 gives 500 / 2.5 = 200.
                SplitContainer2.SplitterDistance = SplitContainer2.Width / 2.5
                ListView1.Width = SplitContainer2.Panel1.Width - 2
            End If

            ListView1.View = View.Details
            If DrawGrdLine = "1" Then
                ListView1.GridLines = True
            Else
                ListView1.GridLines = False
            End If
            ListView1.Alignment = ListViewAlignment.Default
            ListView1.AutoArrange = False
            ListView1.FullRowSelect = True
            ListView1.Cursor = Cursors.Hand
            ListView1.HideSelection = True
            ListView1.CheckBoxes = True
            ListView1.Anchor = (AnchorStyles.Top Or AnchorStyles.Bottom Or _
                        AnchorStyles.Left Or AnchorStyles.Right)
            ' Adding the control to Panel1 places it on the form, after which ViewSetProc runs and
            ' the context menu is attached.
            SplitContainer2.Panel1.Controls.Add(ListView1)
            ListView1.Visible = True
            ViewSetProc()
            ListView1.ContextMenuStrip = ListMenu
            ListViewResetFlg = False
        End If

    End Sub
#End Region

End Class
