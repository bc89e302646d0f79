' Re-runs searches chosen from the history dialog, keeps the search log file, loads the first page
' or logs in automatically, lays out the result list's columns, and starts up the main window. A
' history entry either replays a stored search straight into the result list (mode "0") or is
' rebuilt from its category URL and passed to the K2 dialog (mode "1"). The URL that K2 returns
' decides the next step: the page opens in a browser slot, is fetched directly to a local file, or
' refills the list. Searches that take the direct or keyword path are written to SerchLog.dat,
' which is trimmed to LoadLogCnt lines. Startup sets the file paths, empties the temp work folder,
' checks the license and creates WebMaxPage + 1 browser controls. NewWindow2 later puts those
' controls into tabs one at a time and advances the shared GlobalTabIndex, which the login code
' also reads.
Imports System.Net
Imports System.Text
Imports System.IO

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form


    '------------------------------
    '履歴検索
    '------------------------------
    Private Sub RirekiKensakuProc()
        ' The default GodHand_K1 instance is closed first. The dialogs below are fresh local
        ' instances made on every call, so none carries state from an earlier search.
        My.Forms.GodHand_K1.Close()

        Dim GodHand_K1 As New GodHand_K1
        Dim GodHand_K2 As New GodHand_K2
        Dim GodHand_K3 As New GodHand_K3

        Dim strCateNo As String = ""

        ' The J_ globals are the exchange area for the K3 and K2 dialogs. They are cleared here so
        ' that a value left from an earlier search cannot be taken as this one's result.
        mGodHAnd.Global_J_Jyouken = ""
        mGodHAnd.Global_J_URL = ""

        mGodHAnd.Global_J_URL = ""
        Dim strURL As String = ""
        mGodHAnd.Global_J_CateName = ""
        mGodHAnd.Global_J_CateNo = ""
        mGodHAnd.Global_J_CateType = ""
        GodHand_K3.Opacity = Me.Opacity
        ' GlobalRirekiMode is examined below only after this modal dialog has closed.
        GodHand_K3.ShowDialog(Me)
        GodHand_K3.Dispose()

        Dim objIndex As Object

        ' Mode "0" replays the stored search as it is, and mode "1" rebuilds a search from a
        ' category URL. Any other value leaves without touching the list or its colours.
        Select Case mGodHAnd.GlobalRirekiMode

            Case "0"

                ' The history entry's path, name and URL become the current search values before
                ' the list is reset and K1 is shown.
                mGodHAnd.GlobalKensakuPath = mGodHAnd.GlobalRirekiPath
                mGodHAnd.GlobalKensakuName = mGodHAnd.GlobalRirekiName
                mGodHAnd.GlobalKensakuURL = mGodHAnd.GlobalRirekiURL


                '2008.3.29追加開始
                'パスが記録されていなかった場合の例外処理（主に01.000以前の旧バージョンで起こった）
                If mGodHAnd.GlobalKensakuPath = "" Or mGodHAnd.GlobalKensakuName = "" Or mGodHAnd.GlobalKensakuURL = "" Then
                    Exit Sub
                End If
                '2008.3.29追加終了

                ListViewResetProc2()


                GodHand_K1.Opacity = Me.Opacity
                GodHand_K1.Show()

            Case "1"

                ' strURL keeps the history URL up to and including "/jp/" and adds "search/auc?",
                ' so ".../jp/123-category.html" gives ".../jp/search/auc?".
                strURL = Mid(mGodHAnd.GlobalRirekiURL, 1, InStr(mGodHAnd.GlobalRirekiURL, "/jp/", vbBinaryCompare) + 3) & "search/auc?"

                If InStr(mGodHAnd.GlobalRirekiURL, "-category", vbBinaryCompare) > 0 Then

                    ' The category number is the text between "/jp/" and "-category", so
                    ' ".../jp/123-category.html" gives "123".
                    strCateNo = Mid(mGodHAnd.GlobalRirekiURL, InStr(mGodHAnd.GlobalRirekiURL, "/jp/", vbBinaryCompare) + 4)
                    strCateNo = Mid(strCateNo, 1, InStr(strCateNo, "-category", vbBinaryCompare) - 1)

                    '2007.05.22変更

                ElseIf InStr(mGodHAnd.GlobalRirekiURL, "&auccat=", vbBinaryCompare) > 0 Then

                    ' Here the number starts right after the 8 characters of "&auccat=", so
                    ' "...&auccat=456&p=x" gives "456".
                    strCateNo = Mid(mGodHAnd.GlobalRirekiURL, InStr(mGodHAnd.GlobalRirekiURL, "&auccat=", vbBinaryCompare) + 8)
                    ' The auccat value ends at the next "&", or at the end of the URL when it is
                    ' the last parameter.
                    strCateNo = Mid(strCateNo, 1, InStr(strCateNo & "&", "&", vbBinaryCompare) - 1)

                Else
                    ' A URL in neither form carries no category, so the history search stops here
                    ' and shows nothing.
                    Exit Sub

                End If


                mGodHAnd.Global_J_CateName = mGodHAnd.GlobalRirekiName
                mGodHAnd.Global_J_CateNo = strCateNo
                ' The stored path is passed on as the category type, and the stored search
                ' condition is handed to K2 just below.
                mGodHAnd.Global_J_CateType = mGodHAnd.GlobalRirekiPath

                ' An empty category number, as from ".../jp/-category", skips the dialog and
                ' everything after it.
                If mGodHAnd.Global_J_CateNo <> "" Then
                    mGodHAnd.Global_J_Jyouken = mGodHAnd.GlobalRirekiJyouken
                    GodHand_K2.Opacity = Me.Opacity
                    GodHand_K2.ShowDialog(Me)
                    GodHand_K2.Dispose()

                    ' Global_J_URL was cleared before K3, so any value here was set while K2 was
                    ' open.
                    If mGodHAnd.Global_J_URL <> "" Then

                        ' URLs containing searchAuction or searchName are trimmed and opened as
                        ' they are in a free browser slot, not in the result list.
                        If InStr(mGodHAnd.Global_J_URL, "searchAuction") > 0 Or InStr(mGodHAnd.Global_J_URL, "searchName") > 0 Then
                            'セラーID検索の場合の処理
                            objIndex = GetWebBrowserIndex() ' 空いてるインデックス番号を取得する。
                            MyWebBrowser(CInt(objIndex)).Navigate(Trim(mGodHAnd.Global_J_URL))

                        ElseIf Mid(mGodHAnd.Global_J_URL, 1, 5) = "Kuro:" Then
                            'オークション独自検索の場合の処理
                            mGodHAnd.GlobalKensakuURL = strURL & Mid(mGodHAnd.Global_J_URL, 6)

                            ' The log entry is built from GlobalKensakuURL, so that value must be
                            ' set before this call. DirectAccessProc then saves the page to a file
                            ' instead of refilling the list.
                            WriteSerchLogProc()
                            '独自検索の場合：更新処理スキップする
                            DirectAccessProc()
                        Else
                            '検索キーワードのみの場合の処理

                            mGodHAnd.GlobalKensakuURL = strURL & mGodHAnd.Global_J_URL

                            ' Plain keywords are appended after "search/auc?", and the entry is
                            ' logged before the list is rebuilt.
                            WriteSerchLogProc()

                            ' The name and path are taken from the history entry together with the
                            ' rebuilt URL, and only then does ListViewResetProc2 run.
                            mGodHAnd.GlobalKensakuURL = strURL & mGodHAnd.Global_J_URL
                            mGodHAnd.GlobalKensakuName = mGodHAnd.GlobalRirekiName
                            mGodHAnd.GlobalKensakuPath = mGodHAnd.GlobalRirekiPath

                            ListViewResetProc2()

                            GodHand_K1.Opacity = Me.Opacity
                            GodHand_K1.Show()

                        End If
                    End If
                End If


            Case Else
                Exit Sub

        End Select

        ' This is reached only when no branch above left early, including the mode "1" paths that
        ' open a browser slot or skip the dialog.
        SetListViewColor()

    End Sub

    '------------------------------
    '独自検索の場合：更新処理スキップする
    '------------------------------
    Private Sub DirectAccessProc()

        Dim strOption As String
        ' The fallback below overwrites Preview.html in the work folder on every direct search.
        Dim strFilePath As String = "Preview.html"
        Dim intRes As Integer
        Dim tex As String
        Dim enc As Encoding
        Dim st As StreamReader
        Dim stm As Stream
        Dim req As HttpWebRequest
        Dim res As HttpWebResponse

        ' Written into INETFILEPATH, like the fallback below, so that the page shown is the one fetched.
        strOption = "-d " & INETFILEPATH & " " & "-j sjis" & " " & "-o " & strFilePath & " " & mGodHAnd.GlobalKensakuURL
        ' The options give the output folder (-d), the character set sjis (-j) and the file name
        ' (-o), followed by the URL. A negative return value sends control to the HttpWebRequest
        ' fallback.
        intRes = W3getv(strOption, 0)

        If intRes < 0 Then

            ' The fallback reads the whole response as EUC-JP text and writes it with PrintLine,
            ' which adds a line end after it.
            req = CType(System.Net.WebRequest.Create(mGodHAnd.GlobalKensakuURL), System.Net.HttpWebRequest)
            res = CType(req.GetResponse(), System.Net.HttpWebResponse)
            enc = System.Text.Encoding.GetEncoding("euc-jp")
            stm = res.GetResponseStream()
            st = New StreamReader(stm, enc)
            tex = st.ReadToEnd()

            FileOpen(1, INETFILEPATH & strFilePath, OpenMode.Output)
            PrintLine(1, tex)
            FileClose(1)

            ' Closing the reader also closes the response stream it wraps.
            st.Close()

        End If

        ' Both paths end by showing the file under INETFILEPATH, in a WebBrowser2 placed in the
        ' current tab (it is never assigned elsewhere).
        HoseiWebBrowserProc(TabControl1.SelectedIndex)
        WebBrowser2.Navigate(INETFILEPATH & strFilePath)

    End Sub


    '------------------------------
    '検索ログを書き込む
    '------------------------------
    Private Sub WriteSerchLogProc()
        Dim intMaxLoop As Integer = 0
        Dim intLogCnt As Integer = 0
        Dim strLog() As String
        Dim strTemp As String
        Dim intRes As Integer = 0
        Dim Cnt As Integer


        intLogCnt = 0
        ' Slots 0 to 150 are cleared. The trimming path fills them from index 1 and stops copying
        ' at the first empty slot.
        ReDim strLog(150)

        For Cnt = 0 To 150
            strLog(Cnt) = ""
        Next

        ' The first pass counts the log lines and checks whether the same entry is already logged.
        FileOpen(1, INETRIREKI & "SerchLog.dat", OpenMode.Input)

        While Not EOF(1)
            strTemp = LineInput(1)
            ' Entries have the form "Global_J_Print%$|URL". The comparison skips the first 13
            ' characters of both the stored line and the new entry, so only the rest has to match.
            If Mid(strTemp, 14) = Mid(mGodHAnd.Global_J_Print & "%$|" & mGodHAnd.GlobalKensakuURL, 14) Then
                intRes = intRes + 1
            End If
            intLogCnt = intLogCnt + 1
        End While
        FileClose(1)

        ' The limit is taken from LoadLogCnt on every call.
        mGodHAnd.MaxLogCnt = mGodHAnd.LoadLogCnt

        ' A duplicate entry leaves the file unchanged.
        If intRes = 0 Then
            ' Below the limit the entry is appended. At or above it, the file is rewritten without
            ' its oldest lines.
            If intLogCnt < mGodHAnd.MaxLogCnt Then
                FileOpen(1, INETRIREKI & "SerchLog.dat", OpenMode.Append)
                PrintLine(1, mGodHAnd.Global_J_Print & "%$|" & mGodHAnd.GlobalKensakuURL)
                FileClose(1)
            Else
                Cnt = 1
                FileOpen(1, INETRIREKI & "SerchLog.dat", OpenMode.Input)
                While Not EOF(1)
                    strLog(Cnt) = LineInput(1)
                    Cnt = Cnt + 1
                End While
                FileClose(1)

                FileOpen(1, INETRIREKI & "SerchLog.dat", OpenMode.Output)

                intMaxLoop = Cnt - mGodHAnd.MaxLogCnt + 1

                For Cnt = intMaxLoop To 150
                    If strLog(Cnt) = "" Then Exit For
                    PrintLine(1, strLog(Cnt))
                Next

                PrintLine(1, mGodHAnd.Global_J_Print & "%$|" & mGodHAnd.GlobalKensakuURL)
                FileClose(1)

            End If

        End If

    End Sub


    '------------------------------
    '自動ログイン処理
    '------------------------------
    Private Sub AccessFirstBrowser()

        ' Without auto-login, the start page loads in tab 0 under a loading caption. Otherwise the
        ' account is logged in first.
        If mGodHAnd.AutoLoginFlg = "0" Then
            TabControl1.TabPages(TabControl1.SelectedIndex).Text = "読込中....."
            LoadWebBrowserProc3(0, mGodHAnd.FirstAccessURL)
        Else

            Call AuctionAutoLogin()

            ' This closes the default GodHand_D instance. The progress window shown by
            ' AuctionAutoLogin is its own local instance and is closed there.
            GodHand_D.Close()


            ' The first account menu entry whose text contains the login user name gets the online
            ' icon, and later matches are left alone.
            For i As Integer = 0 To ToolStripDropDownButton2.DropDownItems.Count - 1
                If InStr(ToolStripDropDownButton2.DropDownItems(i).Text, mGodHAnd.AutoLoginUser) > 0 Then
                    ToolStripDropDownButton2.DropDownItems(i).Image = My.Resources.status_online

                    Exit For

                End If

            Next


        End If


    End Sub

    ''' <summary>
    ''' Logs out, opens the login page in the last tab, fills the stored user name and password into
    ''' the fields named login and passwd, then submits the first form, waiting for each page to
    ''' finish between steps. The main form stays disabled throughout, and GodHand_D shows progress
    ''' over seven steps.
    ''' </summary>
    Private Sub AuctionAutoLogin()

        Dim GodHand_D As New GodHand_D
        Dim strURL As String

        Me.Enabled = False
        Try

            ' Logging out runs in WebBrowser1, apart from the tab browsers used for the login
            ' itself.
            strURL = "http://login.yahoo.co.jp/config/login?.lg=jp&.intl=jp&logout=1&.src=www&.done=http://www.yahoo.co.jp"

            GodHand_D.ToolStripLabel7.Text = "Yahoo!オークションログアウト中..."
            ' Only the first 40 characters of the URL are shown in the progress window.
            GodHand_D.ToolStripLabel8.Text = Mid(strURL, 1, 40)
            GodHand_D.ProgressBar1.Maximum = 7
            GodHand_D.ProgressBar1.Value = 0
            GodHand_D.Show()


            WebBrowser1.Navigate(strURL)

            ' Each wait polls ReadyState every 50 ms and pumps messages with DoEvents, so the page
            ' can keep loading on this same thread.
            Do While WebBrowser1.ReadyState <> WebBrowserReadyState.Complete

                ToolStripStatusLabel1.Text = "Yahoo!オークションログアウト中..."
                ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b

                System.Threading.Thread.Sleep(50)
                Application.DoEvents()
                GodHand_D.ProgressBar1.Value = 1

            Loop

            GodHand_D.ProgressBar1.Value = 2
            System.Threading.Thread.Sleep(500)

            strURL = "http://login.yahoo.co.jp/config/login?.src=auc&.pd=&.protoctl=&.v=0&.last=&promo=&.intl=jp&.bypass=&.partner=&pkg=&stepid=&.done=http%3A//auctions.yahoo.co.jp/jp"

            GodHand_D.ToolStripLabel7.Text = "Yahoo!オークションログイン認証中..."
            GodHand_D.ToolStripLabel8.Text = Mid(strURL, 1, 40)
            GodHand_D.ProgressBar1.Value = 3

            ' The last tab is selected and then receives the login page.
            TabControl1.SelectedIndex = TabControl1.TabCount - 1
            TabControl1.TabPages(TabControl1.TabCount - 1).Text = strURL


            LoadWebBrowserProc4(TabControl1.TabCount - 1, strURL)


            ' The wait uses the browser in slot GlobalTabIndex - 1 as the one holding the login
            ' page.
            Do While MyWebBrowser(GlobalTabIndex - 1).ReadyState <> WebBrowserReadyState.Complete

                ToolStripStatusLabel1.Text = "Yahoo!オークションログイン認証中..."
                ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b

                System.Threading.Thread.Sleep(50)
                Application.DoEvents()
                GodHand_D.ProgressBar1.Value = 4

            Loop

            GodHand_D.ProgressBar1.Value = 5
            System.Threading.Thread.Sleep(200)

            GodHand_D.ToolStripLabel7.Text = "Yahoo!オークションログイン実行中..."
            GodHand_D.ToolStripLabel8.Text = Mid(strURL, 1, 39)


            ' Index (0) takes the first element with each name. An exception here still reaches
            ' Finally, which re-enables the form.
            MyWebBrowser(GlobalTabIndex - 1).Document.All.GetElementsByName("login")(0).InnerText = mGodHAnd.AutoLoginUser
            MyWebBrowser(GlobalTabIndex - 1).Document.All.GetElementsByName("passwd")(0).InnerText = mGodHAnd.AutoLoginPass
            MyWebBrowser(GlobalTabIndex - 1).Document.Forms(0).InvokeMember("submit")


            GodHand_D.ProgressBar1.Value = 6

            System.Threading.Thread.Sleep(500)


            Do While MyWebBrowser(GlobalTabIndex - 1).ReadyState <> WebBrowserReadyState.Complete


                System.Threading.Thread.Sleep(50)
                Application.DoEvents()

            Loop


            GodHand_D.ProgressBar1.Value = 7

            System.Threading.Thread.Sleep(50)
        Finally
            ' The form is enabled and the progress window closed even when a step above fails.
            Me.Enabled = True
            GodHand_D.Close()
        End Try

        ' Focus returns to the main window after the progress window has closed.
        Me.Activate()

    End Sub

    '------------------------------
    'リストビューのビュー設定をセットする
    '------------------------------
    Private Sub ViewSetProc()
        ' Clear removes the items and the columns. The columns are rebuilt in a fixed order, so
        ' each index refers to the same field in every mode.
        With ListView1
            .Clear()
            .Columns.Clear()

            ' With images off or either speed mode, the first column is a 25-pixel blank.
            ' Otherwise its width is the image size plus 25, so ImgPixel "50" gives 75.
            If mGodHAnd.ImgIndication = "0" Or mGodHAnd.SearchSpeedPlus = "1" Or mGodHAnd.SearchSpeedPlus = "2" Then

                .Columns.Add("", 25, 0)

            Else

                Select Case mGodHAnd.ImgPixel

                    Case "25"
                        .Columns.Add("画像", 50, 0)
                    Case "50"
                        .Columns.Add("商品画像", 75, 0)
                    Case "75"
                        .Columns.Add("商品画像", 100, 0)
                    Case "100"
                        .Columns.Add("商品画像", 125, 0)

                End Select

            End If

            ' Speed mode "0" uses the saved widths for every field. The other modes keep the same
            ' 16 columns but give hidden fields width 0, so each field keeps its column index.
            If mGodHAnd.SearchSpeedPlus = "0" Then
                .Columns.Add("オークションID", mGodHAnd.Columns_S1, 0)
                .Columns.Add("オークションタイトル", mGodHAnd.Columns_S2, 0)
                .Columns.Add("現在価格", mGodHAnd.Columns_S3, 0)
                .Columns.Add("入札単位", mGodHAnd.Columns_S4, 0)
                .Columns.Add("開始価格", mGodHAnd.Columns_S5, 0)
                .Columns.Add("残り時間", mGodHAnd.Columns_S6, 0)
                .Columns.Add("入札件数", mGodHAnd.Columns_S7, 0)
                .Columns.Add("最高額入札者", mGodHAnd.Columns_S8, 0)
                .Columns.Add("簡単決済", mGodHAnd.Columns_S9, HorizontalAlignment.Center)
                .Columns.Add("開始日時", mGodHAnd.Columns_S10, 0)
                .Columns.Add("終了日時", mGodHAnd.Columns_S11, 0)
                .Columns.Add("数量", mGodHAnd.Columns_S12, 0)
                .Columns.Add("出品者", mGodHAnd.Columns_S13, 0)
                .Columns.Add("出品地域", mGodHAnd.Columns_S14, 0)
                .Columns.Add("入札制限", mGodHAnd.Columns_S15, 0)
                ' The URL column always has width 0, so it holds data without being shown.
                .Columns.Add("URL", 0, 0)

            Else
                .Columns.Add("オークションID", mGodHAnd.Columns_S1, 0)
                .Columns.Add("オークションタイトル", mGodHAnd.Columns_S2, 0)
                .Columns.Add("現在価格", mGodHAnd.Columns_S3, 0)

                .Columns.Add("入札単位", 0, 0)
                .Columns.Add("開始価格", 0, 0)
                .Columns.Add("残り時間", mGodHAnd.Columns_S6, 0)
                .Columns.Add("入札件数", mGodHAnd.Columns_S7, 0)
                .Columns.Add("最高額入札者", 0, 0)
                .Columns.Add("簡単決済", 0, HorizontalAlignment.Center)
                .Columns.Add("開始日時", 0, 0)
                .Columns.Add("終了日時", 0, 0)
                .Columns.Add("数量", 0, 0)
                .Columns.Add("出品者", mGodHAnd.Columns_S13, 0)
                .Columns.Add("出品地域", 0, 0)
                .Columns.Add("入札制限", 0, 0)
                .Columns.Add("URL", 0, 0)

            End If

        End With

        ListCountCheck()

    End Sub

    '-----------------------------------
    '変更
    '履歴検索をしていたのを、系列検索に変更(2008/12/19)（JP）
    '-----------------------------------

    Private Sub GodHand_A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape rebuilds the tree only when EscapeNodeAcquire is "1". The tree stays disabled
        ' while Treeviewsetproc runs.
        If e.KeyCode = Keys.Escape AndAlso mGodHAnd.EscapeNodeAcquire = "1" Then
            Me.TreeView1.Enabled = False
            Call Treeviewsetproc()
            Me.TreeView1.Enabled = True
        End If

    End Sub

    Private Sub GodHand_A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Cnt As Integer

        ListView1.View = View.Details

        ' The sorter is attached before any column exists. It compares column 0 as strings and
        ' column 1 as integers.
        AddHandler ListView1.ColumnClick, AddressOf ListView1_ColumnClick '追加
        Me.listViewItemSorter = New ListViewItemComparer '追加

        Me.listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() { _
            ListViewItemComparer.ComparerMode.String, _
            ListViewItemComparer.ComparerMode.Integer _
        }

        ListView1.ListViewItemSorter = Me.listViewItemSorter '追加


        Dim strPrefixPath As String
        Dim GodHand_E As GodHand_E
        Dim GodHand_L As GodHand_L

        ' EditionMode values 0, 1 and 2 set the title and the purchase menu item. Any other value
        ' leaves both as designed.
        Select Case mGodHAnd.EditionMode
            Case 0 ' Free Edition
                Me.Text = "神の手 Auction for Yahoo! Ver.3.0.28  Free Edition"
                製品版の購入BToolStripMenuItem.Text = "製品版の購入(&B)"

            Case 1 ' Standard Edition
                Me.Text = "神の手 Auction for Yahoo! Ver.3.0.28  Standard Edition"
                製品版の購入BToolStripMenuItem.Text = "製品のアップグレード(&B)"

            Case 2
                Me.Text = "神の手 Auction for Yahoo! Ver.3.0.28  Professional Edition"
                ' Professional Edition
                製品版の購入BToolStripMenuItem.Visible = False

        End Select

        '-----------------------------------
        '二重起動
        '-----------------------------------
        If Not PrevInstance() Then
            '-----------------------------------

            INETFILEPATH = IO.Path.GetTempPath() & "GodHand.NET\" 'ファイルの出力パス 
            ' The path globals are set only in the first instance. The other branch ends the
            ' process before anything uses them.
            INETRIREKI = GetAppPath() & "\system\" '履歴のパス
            XMLFILEPATH = GetAppPath() & "\xml\system.xml"
            AUCTIONINI = GetAppPath() & "\system\Secure.ini"
            INETPREVIEW = GetAppPath() & "\dat\"
            INETUSERID = GetAppPath() & "\system\ActID.dat"
            INETDLLPATH = GetAppPath() & "\dll\"
            HELPFILEPATH = GetAppPath() & "\system\help\SystemHelp.html"
            INETTHUMBNAIL = GetAppPath() & "\system\dat\Thumbnail.html"
            HELPFILEPATH_BUY = GetAppPath() & "\system\help\SystemBuy.html"

            SetFormSize()
            SetFormPoint()

            strPrefixPath = IO.Path.GetTempPath() & "GodHand.NET"

            If Directory.Exists(strPrefixPath) = True Then
                ' A dummy file is written first so that the Kill wildcard always matches at least
                ' one file, because Kill raises an error when nothing matches.
                FileOpen(1, strPrefixPath & "\dummy.dat", OpenMode.Output)
                PrintLine(1, "Dummy")
                FileClose(1)
                ' Everything in the work folder is deleted at each startup, including any
                ' Preview.html left by an earlier run.
                Kill(strPrefixPath & "\*.*")
            Else
                ' On the first run the work folder is created here, and Preview.html is written
                ' into it later.
                MkDir(strPrefixPath)
            End If

            ' The window starts fully opaque, which matches the 0% transparency tooltip and the
            ' checked menu item.
            Me.Opacity = 1
            ToolStripDropDownButton1.ToolTipText = "透過率は0%です"

            ToolStripMenuItem7.Checked = True

        Else

            ' A second instance shows GodHand_E, then closes the form and ends the whole process
            ' with End, so nothing below runs.
            GodHand_E = New GodHand_E
            GodHand_E.Opacity = Me.Opacity
            GodHand_E.ShowDialog(Me)
            GodHand_E.Dispose()
            My.Forms.GodHand_E.Close()

            Me.Close()
            End

        End If


        Dim strCheckLicense As String = "" '追加

        Select Case mGodHAnd.EditionMode
            Case 1, 2 '追加
                ' Paid editions compare EditionLicense with LicenseCode from Secure.ini. On a
                ' mismatch GodHand_L is shown, and the program ends unless EditionLisenceFlg is
                ' then True.
                strCheckLicense = GetIni("SystemOption", "LicenseCode", "", AUCTIONINI)

                If mGodHAnd.EditionLicense <> strCheckLicense Then

                    GodHand_L = New GodHand_L
                    GodHand_L.Opacity = Me.Opacity
                    GodHand_L.ShowDialog(Me)
                    GodHand_L.Dispose()
                    My.Forms.GodHand_L.Close()

                    If mGodHAnd.EditionLisenceFlg = False Then
                        Me.Close()
                        End
                    End If

                End If

        End Select

        'システムファイル存在チェック
        Call CheckSystemFiles()

        mGodHAnd.ListViewResetFlg = False

        ' ReDim(WebMaxPage) gives WebMaxPage + 1 browsers, indices 0 to WebMaxPage. This is why
        ' NewWindow2 cancels once GlobalTabIndex passes WebMaxPage.
        ReDim MyWebBrowser(WebMaxPage)

        For Cnt = 0 To WebMaxPage
            ' Every slot is created and wired to the shared handlers up front, while its placement
            ' in a tab happens later in NewWindow2.
            MyWebBrowser(Cnt) = New ExWebBrowser()
            AddHandler MyWebBrowser(Cnt).Navigating, AddressOf MyWebBrowser_Navigating
            AddHandler MyWebBrowser(Cnt).NewWindow, AddressOf MyWebBrowser_NewWindow
            AddHandler MyWebBrowser(Cnt).DocumentCompleted, AddressOf MyWebBrowser_DocumentCompleted
            AddHandler MyWebBrowser(Cnt).ProgressChanged, AddressOf MyWebBrowser_ProgressChanged

            AddHandler MyWebBrowser(Cnt).NewWindow2, AddressOf WebBrowser_NewWindow2

        Next

    End Sub

    ''' <summary>
    ''' The next unused browser slot is placed in a new tab. Its Application object is handed back
    ''' through ppDisp so the new window opens inside it. GlobalTabIndex then moves on by one. Once
    ''' every slot up to WebMaxPage is used, the new window is cancelled.
    ''' </summary>
    Private Sub WebBrowser_NewWindow2(ByVal sender As Object, ByVal e As WebBrowserNewWindow2EventArgs)

        If GlobalTabIndex > WebMaxPage Then
            e.Cancel = True
            Exit Sub
        End If

        ' The caption that includes the tab count is replaced a few lines below.
        Dim tb_new As New TabPage(CStr(TabControl1.TabCount) & "_展開中....")

        ' 新しいウィンドウが開かれる前にこのイベントが発生する
        NewWindowFlg = True

        ' 新しいタブを追加
        TabControl1.TabPages.Add(tb_new)
        ' 選択中のタブさんを代わりに←
        TabControl1.SelectedIndex = TabControl1.TabCount - 1

        TabControl1.TabPages(TabControl1.TabCount - 1).Text = "展開中...."

        ' The control name uses the tab index, not the slot index.
        MyWebBrowser(GlobalTabIndex).Name = "WebBrowser_" & CStr(TabControl1.SelectedIndex)
        MyWebBrowser(GlobalTabIndex).Location = New Point(0, 0)

        MyWebBrowser(GlobalTabIndex).ScriptErrorsSuppressed = False
        ' The browser fills the tab less 8 pixels in width and 25 in height, and the anchors keep
        ' it sized with the tab.
        MyWebBrowser(GlobalTabIndex).Size = New Size(TabControl1.Width - 8, TabControl1.Height - 25)
        MyWebBrowser(GlobalTabIndex).Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        TabControl1.TabPages(TabControl1.SelectedIndex).Controls.Add(MyWebBrowser(GlobalTabIndex))
        MyWebBrowser(GlobalTabIndex).Visible = True
        e.ppDisp = MyWebBrowser(GlobalTabIndex).Application
        MyWebBrowser(GlobalTabIndex).RegisterAsBrowser = True

        GlobalTabIndex = GlobalTabIndex + 1

    End Sub


End Class
