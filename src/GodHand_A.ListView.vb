' Handles the result list and the embedded browsers it drives. A column-header click rewrites
' price, remaining-time and bid-count cells into zero-padded text that sorts correctly. It then
' sorts with the form's item sorter, restores readable text and recolours rows through
' SetListViewColor. Mouse events on the list control check-box changes, image previews and
' tooltips, and a double-click opens an item's address. Every navigation first asks
' GetWebBrowserIndex for the browser on the visible tab, and colours come from "R,G,B" setting
' strings parsed into shared form fields.
Imports System.IO

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Items are sorted as plain text, so the numeric columns are padded before the sort and
    ''' unpadded after it.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick

        Dim ListIndex As Integer
        Dim strSort As String

        Dim CellText As String
        Dim PartIndex As Integer
        Dim PadIndex As Integer

        strSort = ""

        If ListView1.Items.Count = 0 Then Exit Sub
        ' A malformed cell makes only the failing statement be skipped, instead of aborting the
        ' whole sort.
        On Error Resume Next

        ' Hidden so the padded text written below never appears on screen.
        ListView1.Visible = False

        '現在価格、即決価格等をコラム表示用に補正中
        Select Case e.Column
            ' Comma-grouped amounts: the inner loop removes up to eleven commas, then left-pads to
            ' 12 characters, e.g. "1,500" becomes "1500" then "000000001500", so text order
            ' matches numeric order.
            Case 3, 4, 5
                For ListIndex = 0 To ListView1.Items.Count - 1
                    strSort = ""
                    CellText = ListView1.Items(ListIndex).SubItems(e.Column).Text
                    ' Each pass appends the text before the next comma; when no comma is left, the
                    ' rest is appended, padded and written back.
                    For PartIndex = 0 To 10
                        If InStr(CellText, ",") > 0 Then

                            strSort = strSort & Mid(CellText, 1, InStr(CellText, ",") - 1)
                            CellText = (Mid(CellText, InStr(CellText, ",") + 1))

                        Else

                            strSort = strSort & CellText

                            ' When strSort is already 12 characters or longer the loop body does
                            ' not run, so the value stays unpadded.
                            For PadIndex = 1 To 12 - strSort.Length
                                strSort = "0" & strSort
                            Next

                            ListView1.Items(ListIndex).SubItems(e.Column).Text = Trim(strSort)
                            Exit For

                        End If
                    Next
                Next
            ' Remaining time: a prefix letter makes minute values sort before hour values, and
            ' both before everything else. HoseiAdd pads the number within its unit, e.g. "3 時間"
            ' becomes "B00003 時間".
            Case 6
                For ListIndex = 0 To ListView1.Items.Count - 1
                    strSort = ""
                    CellText = ListView1.Items(ListIndex).SubItems(e.Column).Text

                    ' Minutes are tested before hours here, while HoseiAdd tests days first, then
                    ' hours.
                    If InStr(CellText, "分") > 0 Then
                        strSort = "A" & HoseiAdd(CellText)
                    ElseIf InStr(CellText, "時間") > 0 Then
                        strSort = "B" & HoseiAdd(CellText)
                    Else
                        strSort = "C" & HoseiAdd(CellText)
                    End If


                    ListView1.Items(ListIndex).SubItems(e.Column).Text = Trim(strSort)

                Next
            ' Bid counts are padded to five characters, e.g. "12" becomes "00012".
            Case 7
                For ListIndex = 0 To ListView1.Items.Count - 1
                    strSort = ""
                    CellText = ListView1.Items(ListIndex).SubItems(e.Column).Text
                    strSort = strSort & CellText
                    For PadIndex = 1 To 5 - strSort.Length
                        strSort = "0" & strSort
                    Next
                    ListView1.Items(ListIndex).SubItems(e.Column).Text = Trim(strSort)
                Next
        End Select


        ' On the first header click after FirstViewFlg is set to 1, the clicked column becomes the
        ' remembered previous column. The flag then moves to 9, so this block runs only once.
        If FirstViewFlg = 1 Then
            intPrevSortColumn = e.Column
            FirstViewFlg = 9
        End If

        'ソート押下処理
        ListView1.ListViewItemSorter = listViewItemSorter
        ' While SortJikkouFlg is False, every click sorts and leaves the flag and remembered
        ' column unchanged. Once it is True, a repeat click on the remembered column only clears
        ' the flag without sorting, so the next click on it sorts again. A click on another column
        ' sorts, keeps the flag True and remembers that column.
        If SortJikkouFlg = False Then
            listViewItemSorter.Column = e.Column
            ListView1.Sort()
        Else
            If intPrevSortColumn = e.Column Then
                SortJikkouFlg = False
            Else
                listViewItemSorter.Column = e.Column
                ListView1.Sort()
                SortJikkouFlg = True
                intPrevSortColumn = e.Column
            End If
        End If



        '現在価格、即決価格のコラムを表示のため元に戻し
        Select Case e.Column
            ' Undoes the padding by stripping up to 12 leading zeros and reformatting with
            ' thousands separators, e.g. "000000001500" gives "1500" then "1,500".
            Case 3, 4, 5
                For ListIndex = 0 To ListView1.Items.Count - 1
                    CellText = ListView1.Items(ListIndex).SubItems(e.Column).Text
                    For PadIndex = 1 To 12
                        If Mid(CellText, 1, 1) = "0" Then
                            CellText = Mid(CellText, 2)
                        Else
                            Exit For
                        End If
                    Next
                    strSort = Format(Val(CellText), "#,#")
                    ListView1.Items(ListIndex).SubItems(e.Column).Text = Trim(strSort)
                Next
            ' Mid from position 2 drops the A/B/C prefix before HoseiDell removes the padding,
            ' e.g. "B00003 時間" becomes "3 時間".
            Case 6
                For ListIndex = 0 To ListView1.Items.Count - 1
                    CellText = ListView1.Items(ListIndex).SubItems(e.Column).Text
                    strSort = HoseiDell(Mid(CellText, 2))

                    ListView1.Items(ListIndex).SubItems(e.Column).Text = Trim(strSort)
                Next

            Case 7
                '入札数部分の表示を0を消して修正
                For ListIndex = 0 To ListView1.Items.Count - 1
                    CellText = ListView1.Items(ListIndex).SubItems(e.Column).Text

                    ' Leading zeros are removed but a lone "0" is kept, so "00012" gives "12" and
                    ' "00000" gives "0".
                    For PadIndex = 1 To 5
                        If Mid(CellText, 1, 1) = "0" Then
                            If CellText.Length > 1 Then
                                CellText = Mid(CellText, 2)
                            Else
                                Exit For
                            End If
                        Else
                            Exit For
                        End If
                    Next
                    strSort = Trim(CellText)

                    ListView1.Items(ListIndex).SubItems(e.Column).Text = Trim(strSort)
                Next
        End Select
        ' Sorting moves items, so row colours are reapplied for the new order.
        SetListViewColor()
        ListView1.Visible = True
    End Sub
    ''' <summary>
    ''' Returns the number before the day, hour or minute unit, left-padded with zeros to five
    ''' Shift_JIS bytes, followed by the unit with a leading space. Days are checked first, then
    ''' hours, and anything else is treated as minutes.
    ''' </summary>
    Private Function HoseiAdd(ByVal hData As String) As String
        Dim PadIndex As Integer
        Dim strUnit As String
        Dim hd_byte As Integer

        HoseiAdd = ""

        If InStr(hData, "日") > 0 Then
            hData = Trim(Mid(hData, 1, InStr(hData, "日") - 1))
            strUnit = " 日"
        ElseIf InStr(hData, "時間") > 0 Then
            hData = Trim(Mid(hData, 1, InStr(hData, "時間") - 1))
            strUnit = " 時間"
        Else
            hData = Trim(Mid(hData, 1, InStr(hData, "分") - 1))
            strUnit = " 分"
        End If

        ' Bytes are counted rather than characters, so a double-byte digit counts as two. The loop
        ' adds 5 minus the byte count zeros, e.g. "12" (2 bytes) gets three zeros and becomes
        ' "00012".
        hd_byte = System.Text.Encoding.GetEncoding("Shift_Jis").GetByteCount(hData)

        For PadIndex = 0 To 4 - hd_byte
            hData = "0" & hData
        Next
        HoseiAdd = hData & strUnit

    End Function
    ''' <summary>
    ''' Reverses HoseiAdd on a value whose prefix letter is already removed. It takes the number
    ''' before the unit, drops at most six leading zeros and reattaches the unit with a space, e.g.
    ''' "00003 時間" becomes "3 時間".
    ''' </summary>
    Private Function HoseiDell(ByVal hData As String) As String
        Dim PadIndex As Integer
        Dim strUnit As String

        HoseiDell = ""

        'データから「時間」「分」を切り出し
        If InStr(hData, "日") > 0 Then
            hData = Trim(Mid(hData, 1, InStr(hData, "日") - 1))
            strUnit = " 日"
        ElseIf InStr(hData, "時間") > 0 Then
            hData = Trim(Mid(hData, 1, InStr(hData, "時間") - 1))
            strUnit = " 時間"
        Else
            hData = Trim(Mid(hData, 1, InStr(hData, "分") - 1))
            strUnit = " 分"
        End If

        For PadIndex = 0 To 5
            If Mid(hData, 1, 1) = "0" Then
                hData = Mid(hData, 2)
            Else
                Exit For
            End If
        Next
        HoseiDell = hData & strUnit
    End Function
    ''' <summary>
    ''' Each colour setting is an "R,G,B" string such as "255,255,255". The first two commas delimit
    ''' red and green, the rest is blue, and Val turns each part into a number for Color.FromArgb.
    ''' </summary>
    Private Sub SetListViewColor()
        Dim ReverseRow As Boolean
        Dim ListIndex As Integer

        ReverseRow = True

        If ListView1.Items.Count = 0 Then Exit Sub
        On Error Resume Next


        With Me.ListView1
            ' With alternation on ("1"), the first row gets ListReversColRGB and rows then
            ' alternate with ListBackColorRGB. Otherwise every row gets ListBackColorRGB.
            If DrowGrdRevers = "1" Then
                For ListIndex = 0 To ListView1.Items.Count - 1
                    If ReverseRow = True Then
                        '//文字列のセット処理
                        RGBCutData = Trim(ListReversColRGB)

                        RGBColorR = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorG = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorB = Trim(RGBCutData)

                        .Items(ListIndex).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                        RGBCutData = ""
                        ReverseRow = False
                    Else
                        '//文字列のセット処理
                        RGBCutData = Trim(ListBackColorRGB)

                        RGBColorR = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorG = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorB = Trim(RGBCutData)

                        .Items(ListIndex).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                        RGBCutData = ""
                        ReverseRow = True
                    End If
                Next
            Else
                For ListIndex = 0 To ListView1.Items.Count - 1
                    '//文字列のセット処理
                    RGBCutData = Trim(ListBackColorRGB)

                    RGBColorR = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
                    RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                    RGBColorG = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
                    RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                    RGBColorB = Trim(RGBCutData)

                    .Items(ListIndex).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                    RGBCutData = ""
                Next
            End If
        End With

    End Sub

    ''' <summary>
    ''' Opens the first selected item's address from sub-item 16 in the current browser; a
    ''' DoubleWebAccess value of "0" turns this off, and an empty address does nothing.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim LVItemData As New ListViewItem
        Dim WebUrl As String
        Dim browserIndex As Object



        If ListView1.SelectedItems.Count = 0 Then Exit Sub

        If DoubleWebAccess = "0" Then

            Exit Sub

        Else
            LVItemData = ListView1.SelectedItems(0)
            WebUrl = LVItemData.SubItems(16).Text

            If WebUrl <> "" Then
                ToolStripStatusLabel1.Text = WebUrl + " 接続中....."
                ' The tab title is sub-item 2 when BrowserTabText is "1", otherwise sub-item 1.
                If BrowserTabText = "1" Then
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = LVItemData.SubItems(2).Text
                Else
                    TabControl1.TabPages(TabControl1.SelectedIndex).Text = LVItemData.SubItems(1).Text
                End If
                browserIndex = GetWebBrowserIndex()
                MyWebBrowser(browserIndex).Navigate(WebUrl)
            End If
        End If

    End Sub

    ''' <summary>
    ''' ItemCheck runs before the change is applied, so lstItem.Checked still reports the old state.
    ''' An item being unchecked therefore gets the ListFontColorRGB colour, and one being checked
    ''' turns blue.
    ''' </summary>
    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck
        Dim lstItem As ListViewItem


        ' Unless ListChkFlg is set, only the row under the last mouse-down may change its check.
        ' Any other change, such as one from the keyboard, is reverted by restoring the current
        ' value.
        If ListChkFlg = False Then            'リストのチェックフラグが建ってないと
            If e.Index <> GlobalMouseIndex Then
                e.NewValue = e.CurrentValue    'オートチェックを入れられない様にする
                Exit Sub
            End If
        End If

        lstItem = ListView1.Items(e.Index)
        If lstItem.Checked Then
            '//文字列のセット処理
            RGBCutData = Trim(ListFontColorRGB)

            RGBColorR = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
            RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
            RGBColorG = (Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1))
            RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
            RGBColorB = Trim(RGBCutData)

            lstItem.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
            RGBCutData = ""

        Else
            lstItem.ForeColor = System.Drawing.Color.Blue

        End If
    End Sub

    ''' <summary>
    ''' After each check change, shows the total item count and the checked count in the status bar.
    ''' </summary>
    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        Dim ItemCount As Integer
        Dim CheckedCount As Integer

        ItemCount = ListView1.Items.Count
        CheckedCount = ListView1.CheckedItems().Count

        'ステータスバーへの件数表示
        ToolStripStatusLabel3.Text = ItemCount & "件 ["
        ToolStripStatusLabel4.Text = CheckedCount & "件"         'チェックされている項目数
    End Sub

    ''' <summary>
    ''' Records the pressed row, sets blnMouseDown for drag selection in ListView1_MouseMove,
    ''' enables context-menu entries only when the list has items, and shows an image preview on a
    ''' left click.
    ''' </summary>
    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        Dim blnOnItem As Boolean


        If e.Button = Windows.Forms.MouseButtons.Left Then
            blnMouseDown = True
        End If

        blnOnItem = False


        ' GlobalMouseIndex is the row that ListView1_ItemCheck lets change; clicking empty space
        ' resets it to 0.
        If ListView1.GetItemAt(e.X, e.Y) IsNot Nothing Then
            GlobalMouseIndex = ListView1.GetItemAt(e.X, e.Y).Index
            blnOnItem = True
        Else
            GlobalMouseIndex = 0
            blnOnItem = False
        End If


        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.Items.Count = 0 Then
                選択中の項目をブラウザで開くOToolStripMenuItem1.Enabled = False
                選択中の項目を新しいタブで開くNToolStripMenuItem.Enabled = False
                チェックした項目をブラウザで開くFToolStripMenuItem1.Enabled = False
                InternetExplorerで開くEToolStripMenuItem1.Enabled = False
                チェックCToolStripMenuItem1.Enabled = False
                削除DToolStripMenuItem1.Enabled = False
                リストデータの保存PToolStripMenuItem1.Enabled = False
                サムネイル画像一覧TToolStripMenuItem.Enabled = False
            Else
                選択中の項目をブラウザで開くOToolStripMenuItem1.Enabled = True
                選択中の項目を新しいタブで開くNToolStripMenuItem.Enabled = True
                チェックした項目をブラウザで開くFToolStripMenuItem1.Enabled = True
                InternetExplorerで開くEToolStripMenuItem1.Enabled = True
                チェックCToolStripMenuItem1.Enabled = True
                削除DToolStripMenuItem1.Enabled = True
                リストデータの保存PToolStripMenuItem1.Enabled = True
                サムネイル画像一覧TToolStripMenuItem.Enabled = True
            End If
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then

            If ListView1.Items.Count = 0 Or blnOnItem = False Then Exit Sub


            Dim strFName As String
            Dim browserIndex As Object
            strFName = ListView1.Items(GlobalMouseIndex).SubItems(1).Text

            ' When SearchSpeedPlus is "1" or "2", the preview loads the address in sub-item 15.
            ' Otherwise it loads a file under INETFILEPATH named after sub-item 1 plus ".jpg", and
            ' only if that file exists. A PicPreview value of "0" disables both.
            If SearchSpeedPlus = "1" Or SearchSpeedPlus = "2" Then
                If PicPreview = "0" Then Exit Sub
                browserIndex = GetWebBrowserIndex()
                PicturePreview = True
                TabControl1.TabPages(TabControl1.SelectedIndex).Text = "商品画像プレビュー"
                Me.MyWebBrowser(browserIndex).Navigate(ListView1.Items(GlobalMouseIndex).SubItems(15).Text)
                Exit Sub
            End If

            If File.Exists(INETFILEPATH & strFName & ".jpg") Then

                If PicPreview = "0" Then Exit Sub
                browserIndex = GetWebBrowserIndex()
                PicturePreview = True

                TabControl1.TabPages(TabControl1.SelectedIndex).Text = "商品画像プレビュー"
                Me.MyWebBrowser(browserIndex).Navigate(INETFILEPATH & strFName & ".jpg")

            End If

        End If

    End Sub

    ''' <summary>
    ''' Acts on the list only while GetActiveWindow returns this form's handle. The list then takes
    ''' focus and, after a left mouse-down, selects each row the pointer passes over.
    ''' </summary>
    Private Sub ListView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseMove

        Dim activeHandle As IntPtr
        Dim lv As ListView
        Dim item As ListViewItem


        activeHandle = GetActiveWindow()

        If Me.Handle = activeHandle Then
            ListView1.Focus()

            If ListView1.Items.Count = 0 Then Exit Sub
            If blnMouseDown = True Then
                If ListView1.GetItemAt(e.X, e.Y) Is Nothing Then Exit Sub
                If ListView1.HitTest(e.X, e.Y) IsNot Nothing Then
                    ListView1.HitTest(e.X, e.Y).Item.Selected = True
                End If
            End If
        End If


        ' The tooltip is rebuilt only when the hovered item changes, as tracked in
        ' lastListViewItem, so moving within one row does not reset it. It shows sub-items 1 and
        ' 2, the price from 3 and the remaining time from 6.
        If ToolTip1 Is Nothing = False Then
            lv = DirectCast(sender, ListView)
            item = lv.GetItemAt(e.X, e.Y)
            If item IsNot lastListViewItem Then
                If ToolTip1.Active = True Then
                    ToolTip1.Active = False
                End If
                If Not item Is Nothing Then
                    ToolTip1.SetToolTip( _
                        lv, _
                       item.SubItems(1).Text & " " & item.SubItems(2).Text & " [現在価格:" & _
                        item.SubItems(3).Text & "] [残り時間:" & _
                        item.SubItems(6).Text & "]")

                    ToolTip1.Active = True
                End If
                lastListViewItem = item
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the first index from 0 to WebMaxPage whose browser reports CanFocus. A control can
    ''' take focus only when it and its parents are visible and enabled, so browsers on hidden tabs
    ''' are skipped.
    ''' </summary>
    Private Function GetWebBrowserIndex() As Integer
        Dim i As Integer

        For i = 0 To WebMaxPage
            If MyWebBrowser(i).CanFocus Then Exit For
        Next

        GetWebBrowserIndex = i
    End Function
    ''' <summary>
    ''' Returns True when more than one copy of the program is running, this one included, by adding
    ''' the matching runtime-hosted copies to the processes found under the assembly's own name.
    ''' </summary>
    Public Shared Function PrevInstance() As Boolean
        '二重起動していればTrueを返す 

        '自分自身のプロセスのプロセス名を取得 
        ' The program's own name, as a host process running it (a test) has another name.
        Dim myProcessName As String = GetType(GodHand_A).Assembly.GetName().Name

        'プロセス名から同じ名前のプロセスを取得() 

        Dim ps() As Process = Process.GetProcessesByName(myProcessName)
        ' Mono names every other copy after the runtime (mono-sgen), so their command lines are
        ' read for this program's exe.
        Dim n As Integer = ps.Length
        ' A process that exits or has no readable /proc entry throws while being read and is
        ' skipped. Each argument in /proc cmdline ends with a NUL, so the match requires an
        ' argument ending in the exe name.
        For Each p As Process In Process.GetProcessesByName("mono-sgen")
            Try
                If IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(myProcessName & ".exe" & Chr(0)) Then n += 1
            Catch
            End Try
        Next

        '同じアプリケーションが２つ以上起動している場合 
        If n > 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Steps back only when the current browser has history.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        If MyWebBrowser(browserIndex).CanGoBack Then
            MyWebBrowser(browserIndex).GoBack()
        End If
    End Sub

    ''' <summary>
    ''' Steps forward only when possible; any error is ignored.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

        Dim browserIndex As Object
        On Error Resume Next

        browserIndex = GetWebBrowserIndex()

        If MyWebBrowser(browserIndex).CanGoForward Then
            MyWebBrowser(browserIndex).GoForward()
        End If

    End Sub

    ''' <summary>
    ''' Stops loading in the current browser.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).Stop()
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()

        ' Reloads by navigating again to the current browser's own address.
        MyWebBrowser(browserIndex).Navigate(MyWebBrowser(browserIndex).Url.ToString())


    End Sub

    ''' <summary>
    ''' Opens the search page, then the home page in the next handler.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).GoSearch()
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).GoHome()
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        ' Opens a fixed status page in the current browser.
        MyWebBrowser(browserIndex).Navigate("http://user.auctions.yahoo.co.jp/jp/show/mystatus")
    End Sub

    ''' <summary>
    ''' Navigates to the trimmed address-box text and passes it to WriteAddBar with 1; an empty box
    ''' does nothing.
    ''' </summary>
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click

        If Trim(ToolStripComboBox1.Text) = "" Then Exit Sub

        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).Navigate(Trim(ToolStripComboBox1.Text))
        Call WriteAddBar(Trim(ToolStripComboBox1.Text), 1)

    End Sub

    ''' <summary>
    ''' Pressing Enter in the address box behaves like ToolStripButton16; other keys are ignored.
    ''' </summary>
    Private Sub ToolStripComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripComboBox1.KeyDown
        Dim browserIndex As Object
        Select Case e.KeyCode
            Case Keys.Return

                If Trim(ToolStripComboBox1.Text) = "" Then Exit Sub

                browserIndex = GetWebBrowserIndex()
                MyWebBrowser(browserIndex).Navigate(Trim(ToolStripComboBox1.Text))
                Call WriteAddBar(Trim(ToolStripComboBox1.Text), 1)

        End Select
    End Sub

    ''' <summary>
    ''' The menu items below repeat the toolbar actions on the browser chosen by GetWebBrowserIndex.
    ''' </summary>
    Private Sub 戻るRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 戻るRToolStripMenuItem.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        If MyWebBrowser(browserIndex).CanGoBack Then
            MyWebBrowser(browserIndex).GoBack()
        End If

    End Sub

    Private Sub 進むFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 進むFToolStripMenuItem.Click
        Dim browserIndex As Object
        On Error Resume Next

        browserIndex = GetWebBrowserIndex()

        If MyWebBrowser(browserIndex).CanGoForward Then
            MyWebBrowser(browserIndex).GoForward()
        End If

    End Sub

    Private Sub 中止CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中止CToolStripMenuItem.Click
        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).Stop()
    End Sub

    Private Sub 更新PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 更新PToolStripMenuItem.Click
        Dim browserIndex As Object = GetWebBrowserIndex()

        ' Navigates the current browser to the address of the browser whose index equals the
        ' selected tab index.
        MyWebBrowser(browserIndex).Navigate(MyWebBrowser(TabControl1.SelectedIndex).Url)

    End Sub

    Private Sub 検索サイトKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 検索サイトKToolStripMenuItem.Click
        Dim browserIndex As Object = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).GoSearch()
    End Sub

    Private Sub ホームHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ホームHToolStripMenuItem.Click
        Dim browserIndex As Object = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).GoHome()
    End Sub

    ''' <summary>
    ''' Same as ToolStripButton16: navigates to the trimmed address-box text and records it through
    ''' WriteAddBar.
    ''' </summary>
    Private Sub 移動ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 移動ToolStripMenuItem.Click
        If Trim(ToolStripComboBox1.Text) = "" Then Exit Sub

        Dim browserIndex As Object
        browserIndex = GetWebBrowserIndex()
        MyWebBrowser(browserIndex).Navigate(Trim(ToolStripComboBox1.Text))
        Call WriteAddBar(Trim(ToolStripComboBox1.Text), 1)
    End Sub
End Class
