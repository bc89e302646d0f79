' Builds a category tree of Yahoo! auction listings in TreeView1 and turns a selected category
' into a search. The top category page is fetched (W3getv first, a direct HTTP request as
' fallback), filtered into Reader.dat, and written as one "FullPath;\%label;\%url" record per
' subcategory to Catelist.dat, which is then copied to the INETRIREKI folder. Expanding a node
' looks up its record, downloads that page, adds child nodes and appends their records to both
' lists. It then drops the node's own record from the working list only. Searches read the
' INETRIREKI copy, so expanded categories stay searchable, and the chosen category reaches other
' forms through shared Global fields.
Option Explicit On

Imports System.IO

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    '[V3.0.2.8]ツリービューセット処理
    Private Sub Treeviewsetproc()

        ' Empties the kubun, name and link slots of the first CateList entry before the tree is
        ' rebuilt.
        CateList(0).Initialize()
        CateList(0).CateKubun(0) = ""
        CateList(0).CategoryName(0) = ""
        CateList(0).CategoryLink(0) = ""
        TreeView1.Nodes.Clear()

        ' On a non-first call with BootCateAcquire set to "0", nothing is downloaded. The tree
        ' gets a single placeholder node, and TreeViewGetChildNodes checks for that path and
        ' ignores it.
        If Me.FirstFlg = False Then
            If BootCateAcquire = "0" Then
                nodX = TreeView1.Nodes.Add("r", "カテゴリ未取得")
                Exit Sub
            End If
        End If

        ' Shown only while the page is fetched and filtered. The tree is cleared again and the
        ' real root is added once Reader.dat is built.
        nodX = TreeView1.Nodes.Add("r", "Yahoo!オークション読込中......")
        nodX.ImageIndex = 0

        Dim strLine As String
        Dim strDecode As String
        Dim strLink As String
        Dim URLL As String
        Dim CateKubun As String
        Dim CateCount As Short
        Dim CountX As Short
        Dim CLine As Short
        Dim FLine As String
        Dim strPrintda As String
        Dim WK As Integer
        Dim strFTPCMDLine As String

        CateKubun = "CATE"
        CateCount = 0
        CountX = 0

        'Header.datの採取
        strFTPCMDLine = "-d " & INETFILEPATH & " -j sjis -o Header.dat " + "http://auctions.yahoo.co.jp/jp/0-all.html"

        'ない場合
        WK = W3getv(strFTPCMDLine, 0)
        ' A negative W3getv result means it failed. The page is then fetched directly, decoded as
        ' EUC-JP and saved as Header.dat, so the filtering below reads the same file either way.
        If WK < 0 Then
            'Header.datがない場合
            Dim Request As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create("http://auctions.yahoo.co.jp/jp/0-all.html"), System.Net.HttpWebRequest)
            Dim Response As System.Net.HttpWebResponse = CType(Request.GetResponse(), System.Net.HttpWebResponse)
            Dim EncodeX As System.Text.Encoding = System.Text.Encoding.GetEncoding("euc-jp")
            Dim TargetStream As System.IO.Stream = Response.GetResponseStream()
            Dim ReadStream As New System.IO.StreamReader(TargetStream, EncodeX)
            Dim strHtml As String = ReadStream.ReadToEnd()
            FileOpen(1, INETFILEPATH & "Header.dat", OpenMode.Output) '出力
            PrintLine(1, strHtml)
            FileClose(1)
            ReadStream.Close()
        End If

        'カテゴリーHeader.dat作成　Reader.dat
        FileOpen(2, INETFILEPATH & "Reader.dat", OpenMode.Output) '出力
        FileOpen(1, INETFILEPATH & "Header.dat", OpenMode.Input) '入力
        While EOF(1) = False
            strLine = LineInput(1) 'ファイルから1行入力する
            strDecode = Trim(strLine)
            strLine = Mid(strLine, InStr(strLine, Chr(10)) + 1)
            ' Keeps only trimmed lines with one of two link markers. The bold-font marker starts a
            ' top-level category, and the marker led by two &nbsp; entities is a subcategory under
            ' it, so Reader.dat holds both in page order.
            If InStr(strDecode, "<FONT ><B><A HREF=") > 0 Or InStr(strDecode, "&nbsp;&nbsp;<A HREF=") > 0 Then
                PrintLine(2, strDecode)
            End If
        End While
        FileClose(1)
        FileClose(2)

        TreeView1.Nodes.Clear()

        nodX = TreeView1.Nodes.Add("r", "Yahoo!オークション")
        nodX.ImageIndex = 0

        '初期画面用のツリービュー作成
        FLine = ""
        ' Catelist.dat gets records for subcategories only. Top-level categories exist just as
        ' tree nodes, so a lookup for them finds nothing and no download happens.
        FileOpen(2, INETFILEPATH & "Catelist.dat", OpenMode.Output) '出力
        FileOpen(1, INETFILEPATH & "Reader.dat", OpenMode.Input) '入力
        While EOF(1) = False
            strLine = LineInput(1) 'ファイルから1行入力する

            ' A top-level line becomes a child of the root and is kept in nodX2 as the parent for
            ' every following subcategory line, until the next top-level line.
            If InStr(strLine, "<FONT ><B><A HREF=") > 0 Then
                CateKubun = "CATE" & CStr(CountX)
                strPrintda = Mid(strLine, InStr(strLine, ".html") + 6)
                strPrintda = Mid(strPrintda, 1, InStr(strPrintda, "</") - 1)
                nodX2 = nodX.Nodes.Add("r", strPrintda)
                nodX2.SelectedImageIndex = 2
                nodX2.ImageIndex = 0
                CountX = CountX + 1
                CateCount = 0
            Else
                strPrintda = Mid(strLine, InStr(strLine, ".html") + 6)
                strPrintda = Mid(strPrintda, 1, InStr(strPrintda, "</") - 1)
                strLink = Mid(strLine, InStr(strLine, "http://"))
                strLink = Mid(strLink, 1, InStr(strLink, ".html") + 4)
                nodX3 = nodX2.Nodes.Add("r", strPrintda) 'ノードを作成
                nodX3.SelectedImageIndex = 2
                nodX3.ImageIndex = 0
                ' FullPath joins node texts with the tree's path separator, a backslash by
                ' default, as in "Yahoo!オークション\Books\Novels". This is the key that later lookups
                ' compare with the selected node's path.
                FLine = nodX3.FullPath
                ' Record layout is path;\%label;\%url, and every lookup splits on the ";\%"
                ' separator.
                URLL = FLine & ";\%" & strPrintda & ";\%" & strLink
                PrintLine(2, URLL)
                CateCount = CateCount + 1
            End If
        End While
        FileClose(1)
        FileClose(2)

        ' The root is expanded only when CloseRootNode is "0". Afterwards the finished list is
        ' copied into INETRIREKI; that copy keeps every record, while the working file loses
        ' entries as nodes are expanded.
        If CloseRootNode = "0" Then
            nodX.Expand()
        End If
        nodX.SelectedImageIndex = 2

        '前回分の取得をコピー
        FileCopy(INETFILEPATH & "CateList.dat", INETRIREKI & "CateList.dat")

        Return

    End Sub

    '[V3.0.2.8]ツリービューのノード展開
    Private Sub TreeViewGetChildNodes()
        Dim NodeCount As Integer
        Dim strLine As String
        Dim stKenName As String
        Dim stKakutyousi As String
        Dim stKenHensu3 As String
        Dim stKenHensu4 As String
        Dim CateCount As Integer
        Dim CateCountX As Integer
        Dim nodX As Object
        Dim strRest As String
        Dim Option1Set As String
        Dim strCacheName As String
        Dim nodChild As TreeNode
        Dim strPath As String

        ' A node must be selected. Its FullPath is the key matched against the first field of each
        ' Catelist.dat record.
        nodChild = TreeView1.SelectedNode
        strPath = nodChild.FullPath

        If strPath = "カテゴリ未取得" Then
            Exit Sub
        End If

        ' NodeCheckFlg stays True through the lookup and any download, and is cleared only at the
        ' end.
        Me.NodeCheckFlg = True
        CateCount = 0
        stKenName = ""
        stKakutyousi = ""

        'URLの取得
        FileOpen(1, INETFILEPATH & "Catelist.dat", OpenMode.Input)
        While EOF(1) = False
            strLine = LineInput(1)
            ' The label match is only a quick filter, since labels repeat under different parents;
            ' a record counts only when its path field equals the selected path. The name and URL
            ' of the last label match are kept even when the path differs, but CateCount then
            ' stays 0 and nothing is downloaded.
            If InStr(strLine, ";\%" & nodChild.Text & ";\%") > 0 Then
                stKenHensu3 = Mid(strLine, 1, InStr(strLine, ";\%") - 1)
                strRest = Mid(strLine, InStr(strLine, ";\%") + 3)
                stKenName = Mid(strRest, 1, InStr(strRest, ";\%") - 1)
                strRest = Mid(strRest, InStr(strRest, ";\%") + 3)
                stKakutyousi = Trim(strRest)

                If stKenHensu3 = strPath Then
                    CateCount = CateCount + 1
                    Exit While
                End If
            End If
        End While
        FileClose(1)

        'サブカテゴリーへの連結
        Option1Set = ""
        strCacheName = ""
        CateCountX = 0

        ' Removes every "/" from the label by joining its pieces, with a cap of 100 passes.
        ' "A/B/C" becomes "AB" after two passes and "ABC" on the third.
        While True
            If InStr(stKenName, "/") > 0 Then
                Option1Set = Option1Set & Mid(stKenName, 1, InStr(stKenName, "/") - 1)
                stKenName = Mid(stKenName, InStr(stKenName, "/") + 1)
            Else
                stKenName = Option1Set & Trim(stKenName)
                Exit While
            End If
            CateCountX = CateCountX + 1
            If CateCountX > 100 Then
                Exit While
            End If
        End While
        ' The cleaned label names the cache files. strCacheName keeps it because stKenName is
        ' overwritten by each child's label below, and the deletes at the end need the original
        ' name.
        stKenName = ToLocalFileName(stKenName)
        strCacheName = stKenName

        ' CateCount is nonzero only while this node still has a record in the working
        ' Catelist.dat. After one expansion that record is removed, so later selections of the
        ' same node skip the download.
        If CateCount <> 0 Then
            '次のノードが存在しない場合にのみ実行する
            Dim CateCount2 As Integer
            Dim strHtml As String
            Dim strFTPCMDLine As String
            Dim bytFileData() As Byte
            Dim bytsz As Integer
            Dim strLine2 As String
            Dim WebClientX As System.Net.WebClient
            Dim WK As Long

            'Reader_とHeader_を採取
            CateCount2 = 0

            ' The bar becomes visible only when AccessProgress is "1", but its value and the
            ' status label are updated either way.
            If AccessProgress = "1" Then
                ToolStripProgressBar1.Visible = True
            End If

            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = stKakutyousi & " 読込中...."
            ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b

            'Reader.datの採取
            strFTPCMDLine = "-d " & INETFILEPATH & " -j sjis -o " & stKenName & ".dat " & stKakutyousi

            'ない場合
            WK = W3getv(strFTPCMDLine, 0)
            ' Same fallback as for the top page, but WebClient saves raw bytes. The file is
            ' therefore read back whole, decoded with code page 51932 (EUC-JP) and rewritten as
            ' text for LineInput.
            If WK < 0 Then
                WebClientX = New System.Net.WebClient
                WebClientX.DownloadFile(stKakutyousi, INETFILEPATH & stKenName & ".dat")
                WebClientX.Dispose()
                FileOpen(1, INETFILEPATH & stKenName & ".dat", OpenMode.Binary, OpenAccess.Read)
                bytsz = CInt(LOF(1))
                ReDim bytFileData(bytsz - 1)
                FileGet(1, bytFileData)
                FileClose(1)
                strHtml = System.Text.Encoding.GetEncoding(51932).GetString(bytFileData)
                FileOpen(1, INETFILEPATH & stKenName & ".dat", OpenMode.Output) '出力
                PrintLine(1, strHtml)
                FileClose(1)
            End If

            'カテゴリーHeader.dat作成　
            FileOpen(2, INETFILEPATH & stKenName & "_Reader.dat", OpenMode.Output) '出力
            FileOpen(1, INETFILEPATH & stKenName & ".dat", OpenMode.Input) '入力
            While EOF(1) = False
                strLine = LineInput(1) 'ファイルから1行入力する
                strLine2 = Trim(strLine)
                ' Only table rows with this exact small-bold link markup become child categories.
                ' CateCount2 counts them to size the progress bar.
                If InStr(strLine2, "<tr VALIGN=" & Chr(34) & "top" & Chr(34) & "><td COLSPAN=" & Chr(34) & "2" & Chr(34) & "><small><b><a HREF=") > 0 Then
                    PrintLine(2, strLine2)
                    CateCount2 = CateCount2 + 1
                End If
            End While
            FileClose(1)
            FileClose(2)

            ToolStripProgressBar1.Maximum = CateCount2

            ' Each child record goes to both lists: the INETRIREKI copy that searches read and the
            ' working list that expansion reads.
            FileOpen(3, INETRIREKI & "CateList.dat", OpenMode.Append, OpenAccess.Write) '出力
            FileOpen(2, INETFILEPATH & "Catelist.dat", OpenMode.Append, OpenAccess.Write) '出力

            FileOpen(1, INETFILEPATH & stKenName & "_Reader.dat", OpenMode.Input) '入力
            While EOF(1) = False
                stKakutyousi = LineInput(1) 'ファイルから1行入力する
                ' Here the label starts seven characters past ".html", one more than on the top
                ' page. For a.html">Toys</a> that gives "Toys".
                stKenName = Mid(stKakutyousi, InStr(stKakutyousi, ".html") + 7)
                stKenName = Mid(stKenName, 1, InStr(stKenName, "</") - 1)
                stKenHensu3 = Mid(stKakutyousi, InStr(stKakutyousi, "http://"))
                stKenHensu3 = Mid(stKenHensu3, 1, InStr(stKenHensu3, ".html") + 4)

                'ノードを作成
                nodX = nodChild.Nodes.Add("r", stKenName)
                nodX.SelectedImageIndex = 2

                ' The child's FullPath is the parent path plus "\" and its label, so the child
                ' record can be expanded later in the same way.
                stKenHensu4 = nodX.FullPath
                'URLの書き込み
                Option1Set = stKenHensu4 & ";\%" & stKenName & ";\%" & stKenHensu3
                PrintLine(2, Option1Set)
                PrintLine(3, Option1Set)
                NodeCount = NodeCount + 1

                ToolStripProgressBar1.Value = NodeCount
            End While
            FileClose(1)
            FileClose(2)
            FileClose(3)

            If RightNodeAcquire = "1" Then
                nodChild.Expand()
            End If

            ' A node whose page yields no children gets image 3 in both states.
            If NodeCount = 0 Then
                nodChild.SelectedImageIndex = 3
                nodChild.ImageIndex = 3
            End If

            ' Rewrites the working list without lines containing the expanded path followed by
            ' ";\%", which is the node's own record. Child records continue with "\" after that
            ' path and are kept, and the dropped record is what prevents a second download for
            ' this node.
            File.Move(INETFILEPATH & "Catelist.dat", INETFILEPATH & "Catelist_Dum.dat")
            FileOpen(2, INETFILEPATH & "Catelist.dat", OpenMode.Output) '出力
            FileOpen(1, INETFILEPATH & "Catelist_Dum.dat", OpenMode.Input) '入力
            While EOF(1) = False
                stKakutyousi = LineInput(1) 'ファイルから1行入力する
                If InStr(stKakutyousi, strPath & ";\%") <= 0 Then
                    PrintLine(2, stKakutyousi)
                End If
            End While
            FileClose(1)
            FileClose(2)

            ' Temporary files are removed by the name saved in strCacheName.
            Kill(INETFILEPATH & "Catelist_Dum.dat")
            Kill(INETFILEPATH & strCacheName & "_Reader.dat")
            Kill(INETFILEPATH & strCacheName & ".dat")

            ToolStripStatusLabel1.Text = "完了"
            ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
            ToolStripProgressBar1.Visible = False

        End If

        Me.NodeCheckFlg = False

        Return

    End Sub

    '[V3.0.2.8]カテゴリー内をすべて検索
    Private Function CategoryKensaku_All(ByVal AccessPath As String, ByVal AccessName As String, ByVal AccessURL As String) As Integer
        ' Closes the default GodHand_K1 instance before a fresh instance is created and shown at
        ' the end.
        GodHand_K1.Close()

        Dim GodHand_K1X As GodHand_K1
        GodHand_K1X = New GodHand_K1
        Dim strDay As String
        Dim strMonth As String

        strMonth = ""
        strDay = ""

        '全商品対象で検索します
        If AllSearchMsg = "1" Then

            ' With AllSearchMsg "1" the user must confirm. Answering No leaves every global
            ' untouched and returns the default 0, the same value a completed run returns.
            Dim Answer As DialogResult
            Answer = CType(MsgBox("カテゴリ内の全商品を検索します", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "実行確認 [全商品検索]"), DialogResult)
            If Answer = Windows.Forms.DialogResult.No Then
                Exit Function
            End If
        End If

        ' Path, name and URL are kept in shared GlobalKensaku fields, and the list view is reset,
        ' before the log entry is written and the search form opens.
        GlobalKensakuPath = AccessPath
        GlobalKensakuName = AccessName
        GlobalKensakuURL = AccessURL
        ListViewResetProc2()

        ' Builds the log line as date%$|path%$|none, padding month and day to two digits (month 3
        ' gives "03"). The path part drops everything up to the first "\", the root's text, so
        ' "Yahoo!オークション\Books\Novels" gives "Books\Novels".
        Global_J_Print = CStr(Now.Year) & "/"
        strMonth = CStr(Now.Month)
        If strMonth.Length <> 2 Then
            Global_J_Print = Global_J_Print & "0" & CStr(Now.Month) & "/"
        Else
            Global_J_Print = Global_J_Print & CStr(Now.Month) & "/"
        End If
        strDay = CStr(Now.Day)
        If strDay.Length <> 2 Then
            Global_J_Print = Global_J_Print & "0" & CStr(Now.Day) & "%$|"
        Else
            Global_J_Print = Global_J_Print & CStr(Now.Day) & "%$|"
        End If

        Global_J_Print = Global_J_Print & Mid(GlobalKensakuPath, InStr(GlobalKensakuPath, "\") + 1) & "%$|"
        Global_J_Print = Global_J_Print & "none"
        WriteSerchLogProc()

        'キーワード検索へジャンプ
        GodHand_K1X.Opacity = Me.Opacity
        GodHand_K1X.Show()

        Return 0

    End Function

    '[V3.0.2.8]カテゴリー検索URL作成処理
    Private Sub MakeJyoukenURLProc()
        GodHand_K1.Close()

        Dim strRest As String
        Dim strURL As String
        Dim GodHand_K2X As GodHand_K2
        Dim GodHand_K1X As GodHand_K1
        Dim strLine As String
        Dim stKenName As String
        Dim stKakutyousi As String
        Dim stKenHensu3 As String
        Dim CateCount As Integer
        Dim nodChild As TreeNode
        Dim strPath As String

        CateCount = 0
        GodHand_K1X = New GodHand_K1
        GodHand_K2X = New GodHand_K2
        nodChild = TreeView1.SelectedNode

        ' Checked after nodChild is assigned but before FullPath is read, so having no selection
        ' simply ends here.
        If TreeView1.SelectedNode Is Nothing Then
            Exit Sub
        End If

        strPath = nodChild.FullPath

        'おまじない
        Global_J_Jyouken = ""

        ' Reads the INETRIREKI copy, not the working list, because expansion removes a node's
        ' record only from the working list. The node text is trimmed here before matching.
        FileOpen(1, INETRIREKI & "Catelist.dat", OpenMode.Input)
        stKenHensu3 = ""
        stKenName = ""
        stKakutyousi = ""

        While EOF(1) = False
            strLine = LineInput(1)

            If InStr(strLine, ";\%" & Trim(nodChild.Text) & ";\%") > 0 Then
                stKenHensu3 = Mid(strLine, 1, InStr(strLine, ";\%") - 1)
                strRest = Mid(strLine, InStr(strLine, ";\%") + 3)
                stKenName = Mid(strRest, 1, InStr(strRest, ";\%") - 1)
                strRest = Mid(strRest, InStr(strRest, ";\%") + 3)
                stKakutyousi = Trim(strRest)
                If stKenHensu3 = strPath Then
                    CateCount = CateCount + 1
                    Exit While
                End If
            End If
        End While
        FileClose(1)

        'HTTP
        Global_J_URL = ""

        Global_J_URL = ""
        strURL = ""
        Global_J_CateName = ""
        Global_J_CateNo = ""
        Global_J_CateType = ""

        'ツリー上のカテゴリ.datをリードする
        'もしくはキャッシュデータの検索
        If CateCount > 0 Then
            strURL = _
                Mid(stKakutyousi, 1, InStr(stKakutyousi, "/jp/") + 3) & "search/auc?"

            stKakutyousi = Mid(stKakutyousi, InStr(stKakutyousi, "/jp/") + 4)
            stKakutyousi = Mid(stKakutyousi, 1, InStr(stKakutyousi, "-category") - 1)

            Global_J_CateName = stKenName
            Global_J_CateNo = stKakutyousi
            Global_J_CateType = stKenHensu3

            ' The K2 dialog opens only when a category number was found. Global_J_URL was cleared
            ' above, so a nonempty value after the modal dialog closes is taken as the chosen
            ' condition; an empty value ends the method.
            If Global_J_CateNo <> "" Then
                With GodHand_K2X
                    .Opacity = Me.Opacity
                    .ShowDialog(Me)
                    .Dispose()
                End With

                '検索条件が取得できた場合
                If Global_J_URL <> "" Then
                    'ブラウザあった場合
                    If InStr(Global_J_URL, "searchAuction") > 0 Or _
                        InStr(Global_J_URL, "searchName") > 0 Then
                        ' WebBrowser2 is never assigned elsewhere: it is placed in the current tab first.
                        HoseiWebBrowserProc(TabControl1.SelectedIndex)
                        Me.WebBrowser2.Navigate(Trim(Global_J_URL))
                        Exit Sub
                    End If

                    '検索条件がKuro:はじまりのダイレクトアクセスの場合
                    If Mid(Global_J_URL, 1, 5) = "Kuro:" Then
                        GlobalKensakuURL = strURL & Mid(Global_J_URL, 6)
                        WriteSerchLogProc()
                        DirectAccessProc()
                        Exit Sub
                    Else
                        GlobalKensakuURL = strURL & Global_J_URL
                        WriteSerchLogProc()
                    End If

                    ' Any other value is appended to strURL as the query and logged. It is then
                    ' stored with the category name and path before the list is reset and a fresh
                    ' GodHand_K1 is shown.
                    GlobalKensakuURL = strURL & Global_J_URL
                    GlobalKensakuName = stKenName
                    GlobalKensakuPath = stKenHensu3

                    ''[V3.0.2.8]ListView1をクリア
                    ListViewResetProc2()

                    With GodHand_K1X
                        .Opacity = Me.Opacity
                        .Show()
                    End With

                End If

            End If

        End If

    End Sub

    'カテゴリ名をファイル名として使える文字列に置き換える
    Private Shared Function ToLocalFileName(ByVal name As String) As String
        ' Replaces each character listed by Path.GetInvalidFileNameChars with "_" and keeps the
        ' length, so "A?B" becomes "A_B". An empty name gives an empty string.
        Dim chars() As Char = name.ToCharArray()
        Dim invalid() As Char = Path.GetInvalidFileNameChars()
        For i As Integer = 0 To chars.Length - 1
            If Array.IndexOf(invalid, chars(i)) >= 0 Then
                chars(i) = "_"c
            End If
        Next
        Return New String(chars)
    End Function

#Region "Object Members"

#End Region

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

End Class
