' Handles the main form's tab, list, opacity, search and save commands from context menus, the
' menu bar and toolbar buttons. Tab commands change TabControl1's selection and then use
' GetWebBrowserIndex to give the active MyWebBrowser control and its HTML document focus. List
' commands scan ListView1 by index to check, uncheck or remove rows, keep ListChkFlg True while
' check states change, and report through ToolStripProgressBar1 and ToolStripStatusLabel1.
' Category retrieval looks up the selected tree node's URL in CateList.dat, clears the list with
' ListViewResetProc2, runs CategoryKensaku_All and recolours rows with SetListViewColor. Many menu
' items come in pairs whose handlers have the same body.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    '▼-------------------------------
    '▼【　グローバル変数群　】
    '▼-------------------------------
    '　WebBrowserオブジェクト配列変数
    'INTERNET閲覧履歴フォルダ
    'カテゴリデータ格納用配列変数

#Region "タブページ関連処理"
    '▲-----------------------------------------------------
    '▲【　タブページの右クリックメニュー　】
    '▲-----------------------------------------------------
    'このタブを閉じる
    Private Sub タブを閉じるToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles タブを閉じるToolStripMenuItem.Click
        ' ClosedIndex keeps the removed tab's position so the selection stays at that index.
        ' Example: with 4 tabs, closing index 1 leaves 3, and 3 > 1 selects index 1, the former
        ' right neighbour; closing index 3 leaves 3, and 3 > 3 fails, so index 2 is selected.
        Dim ClosedIndex As Integer = 0
        ' With a single tab nothing is removed, so the last tab always stays, but the focus steps
        ' below still run.
        If TabControl1.TabCount > 1 Then
            'アクティブなタブインデックス番号を取得する
            ClosedIndex = TabControl1.SelectedIndex
            'アクティブなタブを閉じる
            TabControl1.TabPages.RemoveAt(TabControl1.SelectedIndex)
            'もし閉じたタブが一番の右端のタブでなければ、そのアクティブインデックス番号のタブを選択する
            If TabControl1.TabCount > ClosedIndex Then
                TabControl1.SelectedIndex = ClosedIndex
            Else
                TabControl1.SelectedIndex = ClosedIndex - 1
            End If
        End If
        'アクティブブラウザオブジェクト取得
        Dim BI As Object = GetWebBrowserIndex()
        'WebBrowserへフォーカスを与える
        MyWebBrowser(BI).Select()
        'HTMLページへフォーカスを与える
        MyWebBrowser(BI).Document.Focus()
    End Sub
    'アクティブなタブ以外を閉じる
    Private Sub アクティブなタブ以外を閉じるAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles アクティブなタブ以外を閉じるAToolStripMenuItem.Click
        ' The For bounds below are evaluated once at loop start, so the outer loop makes TabCount
        ' - 1 passes. Each pass removes at most one tab: the first one whose index differs from
        ' SelectedIndex at that moment.
        Dim i As Integer = 0
        Dim j As Integer = 0
        If TabControl1.TabCount > 1 Then
            For i = 0 To TabControl1.TabCount - 2
                For j = 0 To TabControl1.TabCount - 1
                    If TabControl1.SelectedIndex <> j Then
                        TabControl1.TabPages.RemoveAt(j)
                        ' Exit For stops the inner scan right after a removal, because later tabs
                        ' have shifted down one index and the inner bound no longer matches the
                        ' tab count.
                        Exit For
                    End If
                Next
            Next
        Else
            ' With only one tab there is nothing else to close.
            Exit Sub
        End If
    End Sub
    '新しいタブにURL複製
    Private Sub 新しいタブToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新しいタブToolStripMenuItem.Click
        Dim CURL As String
        ' TabName is read before the new tab is added, because selecting the new tab changes
        ' SelectedTab. TabTemp gets a placeholder caption built from the current count (with 3
        ' tabs, "3_展開中...."), which is later replaced with TabName.
        Dim TabName As String = TabControl1.SelectedTab.Text
        Dim TabTemp As TabPage = New TabPage(TabControl1.TabCount & "_展開中....")
        ' Tabs captioned for CSV preview or product image preview are excluded, and the command
        ' returns without adding the tab built above.
        If TabControl1.SelectedTab.Text = "CSVプレビュー" _
            Or TabControl1.SelectedTab.Text = "商品画像プレビュー" Then Exit Sub
        'アクティブウェブブラウザーオブジェクト
        Dim BI As Object = GetWebBrowserIndex()
        ' A browser that has not navigated anywhere has no Url, so there is no address to copy and
        ' nothing is added.
        If MyWebBrowser(BI).Url Is Nothing Then Exit Sub
        ' An empty caption on the current tab makes FirstAccessURL the address to open instead of
        ' the browser's current Url.
        If TabControl1.SelectedTab.Text <> "" Then
            'アクティブブラウザオブジェクトのURLを取得
            CURL = MyWebBrowser(BI).Url.ToString
        Else
            CURL = FirstAccessURL
        End If
        'TabControl1にタブを追加していく
        TabControl1.TabPages.Add(TabTemp)
        '追加したタブへフォーカスと制御を移す
        TabControl1.SelectedIndex = (TabControl1.TabCount - 1)
        'タブをフォーカスする前に定義していたタブ名をコピーし直す
        TabControl1.TabPages(TabControl1.TabCount - 1).Text = TabName
        'WebBrowserをタブに乗せる
        LoadWebBrowserProc3(TabControl1.TabCount - 1, CURL)
    End Sub
    '右隣のタブに移動する
    Private Sub 右のタブへRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 右のタブへRToolStripMenuItem.Click
        ' With zero or one tab there is nowhere to move, and the focus steps are skipped as well.
        If TabControl1.TabPages.Count <= 1 Then Exit Sub
        'タブページが一番右の位置でアクティブになっているか
        If TabControl1.SelectedIndex >= TabControl1.TabPages.Count - 1 Then
            '一番右の位置なら左端のタブへ移動
            TabControl1.SelectedTab = TabControl1.TabPages.Item(0)
        Else
            ' Moving right wraps around. Example: with 3 tabs, index 2 goes to 0, and index 1 goes
            ' to 2.
            TabControl1.SelectedTab = TabControl1.TabPages.Item(TabControl1.SelectedIndex + 1)
        End If
        'アクティブブラウザオブジェクト取得
        Dim BI As Object = GetWebBrowserIndex()
        'WebBrowserへフォーカスを与える
        MyWebBrowser(BI).Select()
        'HTMLページへフォーカスを与える
        MyWebBrowser(BI).Document.Focus()

    End Sub

    '左隣のタブに移動する
    Private Sub 左のタブへLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左のタブへLToolStripMenuItem.Click
        ' As with moving right, a single tab leaves the selection and focus unchanged.
        If TabControl1.TabPages.Count <= 1 Then Exit Sub
        'タブページが一番左の位置でアクティブになっているか
        If TabControl1.SelectedIndex = 0 Then
            '一番左の位置なら右端のタブへ移動
            TabControl1.SelectedTab = TabControl1.TabPages.Item(TabControl1.TabPages.Count - 1)
        Else
            ' Moving left wraps around. Example: with 3 tabs, index 0 goes to 2, and index 2 goes
            ' to 1.
            TabControl1.SelectedTab = TabControl1.TabPages.Item(TabControl1.SelectedIndex - 1)
        End If
        'アクティブブラウザオブジェクト取得
        Dim BI As Object = GetWebBrowserIndex()
        'WebBrowserへフォーカスを与える
        MyWebBrowser(BI).Select()
        'HTMLページへフォーカスを与える
        MyWebBrowser(BI).Document.Focus()
    End Sub

#End Region
    'リストビュー処理群
#Region "リストビュー関連処理(テスト)"

    '▲----------------------------------------------------------------
    '▲　ListViewのチェック有り無し項目右クリックメニュー処理　▲
    '▲----------------------------------------------------------------
    '選択中の項目にチェックを入れる
    Private Sub 選択中の項目にチェックを入れるCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中の項目にチェックを入れるCToolStripMenuItem.Click

        '選択項目が一つも無い場合
        If Me.ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '選択項目のチェックを入れる
        ListChkFlg = True
        ' Every item is visited by index and only the selected ones get Checked set. Items that
        ' are already checked are set again without harm.
        Dim i As Integer
        For i = 0 To Me.ListView1.Items.Count - 1
            If Me.ListView1.Items.Item(i).Selected = True Then
                Me.ListView1.Items.Item(i).Checked = True
            End If
        Next
        ' ListChkFlg is reset only after the loop, so every Checked change above happens while it
        ' is True.
        ListChkFlg = False
    End Sub

    ''' <summary>
    ''' Same body as the handler above, bound to a second menu item.
    ''' </summary>
    Private Sub 選択中の項目にチェックを入れるCToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中の項目にチェックを入れるCToolStripMenuItem1.Click
        '選択項目が一つも無い場合
        If Me.ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '選択項目のチェックを入れる
        ListChkFlg = True
        Dim i As Integer
        For i = 0 To Me.ListView1.Items.Count - 1
            If Me.ListView1.Items.Item(i).Selected = True Then
                Me.ListView1.Items.Item(i).Checked = True
            End If
        Next
        ListChkFlg = False

    End Sub
    '全ての項目にチェックを入れる
    Private Sub 全ての項目にチェックを入れるAToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全ての項目にチェックを入れるAToolStripMenuItem1.Click
        Dim i As Integer
        Dim fLCnt As Integer = 0
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        ' The bar is made visible only when AccessProgress is "1", but its Maximum and Value are
        ' updated in either case.
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        ' Maximum is Count - 1 while fLCnt climbs to Count, so the clamp in the loop fixes the
        ' last step. Example: with 5 items Maximum is 4, and after the fifth item fLCnt is 5 > 4,
        ' so Value is set to 4.
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.Items.Count - 1
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "全ての項目をチェック状態にしています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        ' Disabling the whole form blocks user input until it is enabled again after the loop, so
        ' no other command can change the list mid-run.
        Me.Enabled = False
        ListChkFlg = True
        ' BeginUpdate and EndUpdate suspend ListView repainting while every item's Checked
        ' changes, then redraw it once at the end.
        Me.ListView1.BeginUpdate()
        For i = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items.Item(i).Checked = True
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If
        Next
        Me.ListView1.EndUpdate()
        ListChkFlg = False
        Me.Enabled = True
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Same body as the check-all handler above, bound to a second menu item.
    ''' </summary>
    Private Sub 全ての項目にチェックを入れるAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全ての項目にチェックを入れるAToolStripMenuItem.Click
        Dim i As Integer
        Dim fLCnt As Integer = 0
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.Items.Count - 1
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "全ての項目をチェック状態にしています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        Me.Enabled = False
        ListChkFlg = True
        Me.ListView1.BeginUpdate()
        For i = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items.Item(i).Checked = True
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If
        Next
        Me.ListView1.EndUpdate()
        ListChkFlg = False
        Me.Enabled = True
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripProgressBar1.Visible = False
    End Sub

    '全ての項目のチェックを解除する
    Private Sub 全ての項目のチェックを解除するDToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全ての項目のチェックを解除するDToolStripMenuItem1.Click
        Dim i As Integer
        Dim fLCnt As Integer = 0
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        ' Maximum is the number of checked items before the loop, but fLCnt counts every item, so
        ' the clamp holds Value at Maximum. Example: with 10 items and 3 checked, Value goes 1, 2,
        ' 3 and then stays at 3 for the other 7; with none checked, Maximum is 0 and Value stays
        ' 0.
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.CheckedItems.Count
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "全ての項目のチェックを解除しています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        Me.Enabled = False
        ListChkFlg = True
        Me.ListView1.BeginUpdate()
        For i = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items.Item(i).Checked = False
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If

        Next
        Me.ListView1.EndUpdate()
        ListChkFlg = False
        Me.Enabled = True
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Same body as the uncheck-all handler above, bound to a second menu item.
    ''' </summary>
    Private Sub 全ての項目のチェックを解除するDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全ての項目のチェックを解除するDToolStripMenuItem.Click
        Dim i As Integer
        Dim fLCnt As Integer = 0
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.CheckedItems.Count
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "全ての項目のチェックを解除しています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        Me.Enabled = False
        ListChkFlg = True
        Me.ListView1.BeginUpdate()
        For i = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items.Item(i).Checked = False
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If

        Next
        Me.ListView1.EndUpdate()
        ListChkFlg = False
        Me.Enabled = True
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripProgressBar1.Visible = False
    End Sub
    '選択中のリストを削除する
    Private Sub 選択中のリストを削除するDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中のリストを削除するDToolStripMenuItem.Click
        Dim i As Integer
        Dim j As Integer
        ' fLCnt has no initializer, so it starts at the Integer default of 0.
        Dim fLCnt As Integer
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        ' Maximum comes from CheckedItems.Count while the loop counts selected removals, and the
        ' clamp below keeps Value within 0..Maximum whatever the two counts are.
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.CheckedItems.Count
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "項目を削除しています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        ' The outer bound is the selected count taken once, and each pass rescans from index 0 and
        ' removes the first row still selected. Example: with rows 1 and 3 selected out of 5, pass
        ' one removes index 1, the old row 3 becomes index 2, and pass two removes it.
        For i = 0 To Me.ListView1.SelectedItems.Count - 1
            For j = 0 To Me.ListView1.Items.Count - 1
                '選択があったインデックスを割り出してRemove
                If Me.ListView1.Items.Item(j).Selected = True Then
                    Me.ListView1.Items.RemoveAt(j)
                    ' Exiting right after RemoveAt avoids reading indexes that shifted down after
                    ' the removed row.
                    Exit For
                End If
            Next
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If

        Next
        Me.ToolStripProgressBar1.Visible = False
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ' ListCountCheck runs after all removals so the status labels show the final totals.
        ListCountCheck()
    End Sub

    ''' <summary>
    ''' Same body as the remove-selected handler above, bound to a second menu item.
    ''' </summary>
    Private Sub 選択中のリストを削除するToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中のリストを削除するToolStripMenuItem.Click
        Dim fLCnt As Integer
        Dim i As Integer
        Dim j As Integer
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.CheckedItems.Count
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "項目を削除しています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        For i = 0 To Me.ListView1.SelectedItems.Count - 1
            For j = 0 To Me.ListView1.Items.Count - 1
                '選択があったインデックスを割り出してRemove
                If Me.ListView1.Items.Item(j).Selected = True Then
                    Me.ListView1.Items.RemoveAt(j)
                    Exit For
                End If
            Next
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If

        Next
        Me.ToolStripProgressBar1.Visible = False
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ListCountCheck()

    End Sub
    'チェック項目を削除する
    Private Sub チェックされたリストを削除するToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles チェックされたリストを削除するToolStripMenuItem.Click
        Dim fLCnt As Integer = 0
        Dim i As Integer
        Dim j As Integer
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.CheckedItems.Count
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "項目を削除しています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        ' Same rescan pattern as the selected removal, keyed on Checked and sized by the checked
        ' count taken once. Example: with rows 0 and 2 checked out of 4, pass one removes index 0,
        ' the old row 2 becomes index 1, and pass two removes it.
        For i = 0 To Me.ListView1.CheckedItems.Count - 1
            For j = 0 To Me.ListView1.Items.Count - 1
                If Me.ListView1.Items.Item(j).Checked = True Then
                    Me.ListView1.Items.RemoveAt(j)
                    Exit For
                End If
            Next
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If

        Next
        Me.ToolStripProgressBar1.Visible = False
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ListCountCheck()

    End Sub

    ''' <summary>
    ''' Same as the handler above, with its own status text while it runs.
    ''' </summary>
    Private Sub チェックされたリストを削除するKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles チェックされたリストを削除するKToolStripMenuItem.Click
        Dim fLCnt As Integer = 0
        Dim i As Integer
        Dim j As Integer
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        If AccessProgress = "1" Then Me.ToolStripProgressBar1.Visible = True
        Me.ToolStripProgressBar1.Maximum = Me.ListView1.CheckedItems.Count
        Me.ToolStripProgressBar1.Value = fLCnt
        Me.ToolStripStatusLabel1.Text = "チェックされた項目を削除しています....."
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b
        For i = 0 To Me.ListView1.CheckedItems.Count - 1
            For j = 0 To Me.ListView1.Items.Count - 1
                If Me.ListView1.Items.Item(j).Checked = True Then
                    Me.ListView1.Items.RemoveAt(j)
                    Exit For
                End If
            Next
            fLCnt += 1
            If Me.ToolStripProgressBar1.Maximum < fLCnt Then
                Me.ToolStripProgressBar1.Value = Me.ToolStripProgressBar1.Maximum
            Else
                Me.ToolStripProgressBar1.Value = fLCnt
            End If
        Next
        Me.ToolStripProgressBar1.Visible = False
        Me.ToolStripStatusLabel1.Text = "完了"
        Me.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
        ListCountCheck()

    End Sub
    '全てのリストを削除する
    Private Sub 全てのリストを削除するAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全てのリストを削除するAToolStripMenuItem.Click
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        ' ListView.Clear removes columns as well as items, and ViewSetProc runs right after it.
        Me.ListView1.Clear()
        ViewSetProc()
    End Sub

    ''' <summary>
    ''' Same body as the clear-all handler above, bound to a second menu item.
    ''' </summary>
    Private Sub 全てのリストを削除するAToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全てのリストを削除するAToolStripMenuItem1.Click
        If Me.ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        Me.ListView1.Clear()
        ViewSetProc()
    End Sub
    'リスト所得件数/チェック所得件数
    Private Sub ListCountCheck()
        ' Both counts are read when called, so callers invoke this only after their changes to the
        ' list are done.
        Dim icnt As Integer = Me.ListView1.Items.Count
        Dim rcnt As Integer = Me.ListView1.CheckedItems.Count
        ToolStripStatusLabel3.Text = icnt & "件 ["
        ToolStripStatusLabel4.Text = rcnt & "件"
    End Sub

#End Region


#Region "メニューバー"
    'メニューバー/透過度設定メニュー

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        ' Each opacity item sets Opacity and a tooltip whose percentage is 100 minus Opacity × 100
        ' (0.85 gives 15%). CheckOffAll clears all nine items first, so only the clicked one stays
        ' checked.
        Me.Opacity = 1
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は0%です"
        CheckOffAll()
        ToolStripMenuItem7.Checked = True
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        Me.Opacity = 0.95
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は5%です"
        CheckOffAll()
        ToolStripMenuItem15.Checked = True
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Me.Opacity = 0.85
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は15%です"
        CheckOffAll()
        ToolStripMenuItem8.Checked = True
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Me.Opacity = 0.7
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は30%です"
        CheckOffAll()
        ToolStripMenuItem9.Checked = True
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Me.Opacity = 0.55
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は45%です"
        CheckOffAll()
        ToolStripMenuItem10.Checked = True
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Me.Opacity = 0.4
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は60%です"
        CheckOffAll()
        ToolStripMenuItem11.Checked = True

    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Me.Opacity = 0.25
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は75%です"
        CheckOffAll()
        ToolStripMenuItem12.Checked = True

    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Me.Opacity = 0.1
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は90%です"
        CheckOffAll()
        ToolStripMenuItem13.Checked = True
    End Sub

    Private Sub ToolStripMenuItem14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        ' The lowest setting keeps 5% opacity, and the tooltip reads 95%.
        Me.Opacity = 0.05
        Me.ToolStripDropDownButton1.ToolTipText = "透過率は95%です"
        CheckOffAll()
        ToolStripMenuItem14.Checked = True

    End Sub
    '透過率設定項目のChecked=Falseにする
    Private Sub CheckOffAll()
        ' All nine opacity items are cleared here, and any new opacity item must be added to this
        ' list or its check mark will not clear.
        ToolStripMenuItem7.Checked = False
        ToolStripMenuItem8.Checked = False
        ToolStripMenuItem9.Checked = False
        ToolStripMenuItem10.Checked = False
        ToolStripMenuItem11.Checked = False
        ToolStripMenuItem12.Checked = False
        ToolStripMenuItem13.Checked = False
        ToolStripMenuItem14.Checked = False
        ToolStripMenuItem15.Checked = False
    End Sub
#End Region

    '検索メニュー
#Region "検索メニュー処理"

    ''' <summary>
    ''' Removes selected rows with the same rescan loop as the remove-selected menu, but without
    ''' progress display, status text or a count refresh.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If Me.ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer
        Dim j As Integer
        For i = 0 To Me.ListView1.SelectedItems.Count - 1
            For j = 0 To Me.ListView1.Items.Count - 1
                '選択があったインデックスを割り出してRemove
                If Me.ListView1.Items.Item(j).Selected = True Then
                    Me.ListView1.Items.RemoveAt(j)
                    Exit For
                End If
            Next
        Next

    End Sub
    'カテゴリ、全ページ検索処理
    Private Sub カテゴリ内の全商品を取得SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリ内の全商品を取得SToolStripMenuItem.Click
        '▼-------------------------------------------------------
        '▼　選択されたカテゴリ内の全商品を取得
        '▼-------------------------------------------------------
        Dim CateName As String
        Dim CatePath As String
        Dim CateLine As String
        Dim CateURL As String
        Dim FileLine As String
        Dim FPath As String
        Dim TL As New TreeNode
        ' Without a selected node there is no category to look up, so nothing is read.
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        TL = TreeView1.SelectedNode
        ' FullPath joins node texts with the TreeView's PathSeparator. It must match the path part
        ' of a CateList.dat line for the lookup below to find it.
        FPath = TL.FullPath
        CateName = Trim(TreeView1.SelectedNode.Text)
        CateURL = ""
        CatePath = Trim(FPath)
        ' CateList.dat in the INETRIREKI folder is read line by line on file number 1. The key is
        ' the node path, the three-character separator and the node name, so both parts must
        ' match.
        FileOpen(1, INETRIREKI & "CateList.dat", OpenMode.Input)
        Do Until EOF(1)
            FileLine = LineInput(1)
            ' InStr matches a substring anywhere in the line. The first line that contains the key
            ' wins, and Exit Do ends the scan.
            If InStr(FileLine, FPath & ";" & "\" & "%" & CateName) > 0 Then
                CateLine = Trim(FileLine)
                ' Each line has the form "<path>;\%<name>;\%<rest>", and the separator is 3
                ' characters long, hence the +3. The first Mid skips past the first separator. The
                ' second Mid then keeps what follows the next one. Example: "A\B;\%B;\%xyz" gives
                ' "B;\%xyz", then CateURL "xyz".
                CateLine = Mid(CateLine, InStr(CateLine, ";" & "\" & "%") + 3)
                CateURL = Trim(Mid(CateLine, InStr(CateLine, ";" & "\" & "%") + 3))
                Exit Do
            End If
        Loop
        FileClose(1)
        ' If no line matched, CateURL stays empty and the handler ends without clearing the list
        ' or searching.
        If CateURL = "" Then
            Exit Sub
        End If
        ' GlobalInfoPages is emptied before a new category fetch starts.
        GlobalInfoPages = ""
        '検索クエリを作成
        ListViewResetProc2()

        ' Any nonzero return from CategoryKensaku_All counts as failure: an error box is shown and
        ' SetListViewColor is skipped.
        If CategoryKensaku_All(CatePath, CateName, CateURL) <> 0 Then
            MessageBox.Show("カテゴリの取得に失敗しました", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Rows are recoloured only after a successful fetch.
        SetListViewColor()

    End Sub
    'アプリケーション終了メニュー
    Private Sub 終了XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem1.Click
        ' EndProcessProc runs before Close, while the form is still open.
        EndProcessProc()
        Close()
    End Sub
    'カテゴリ内の全商品を取得メニュー
    Private Sub カテゴリ内の全商品を取得ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カテゴリ内の全商品を取得ToolStripMenuItem.Click
        Dim CateName As String
        Dim CatePath As String
        Dim CateLine As String
        Dim CateURL As String
        Dim FileLine As String
        Dim FPath As String
        Dim TL As New TreeNode
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        ' Unlike the handler above, this one also requires the selected node's ImageIndex to be 3,
        ' and otherwise does nothing.
        If TreeView1.SelectedNode.ImageIndex <> 3 Then Exit Sub
        TL = TreeView1.SelectedNode
        FPath = TL.FullPath
        CateName = Trim(TreeView1.SelectedNode.Text)
        CateURL = ""
        CatePath = Trim(FPath)
        FileOpen(1, INETRIREKI & "CateList.dat", OpenMode.Input)
        Do Until EOF(1)
            FileLine = LineInput(1)
            If InStr(FileLine, FPath & ";" & "\" & "%" & CateName) > 0 Then
                CateLine = Trim(FileLine)
                ' Same two-step Mid parsing as in the first category handler.
                CateLine = Mid(CateLine, InStr(CateLine, ";" & "\" & "%") + 3)
                CateURL = Trim(Mid(CateLine, InStr(CateLine, ";" & "\" & "%") + 3))
                Exit Do
            End If
        Loop
        FileClose(1)
        If CateURL = "" Then
            Exit Sub
        End If
        GlobalInfoPages = ""
        '検索クエリを作成
        ListViewResetProc2()

        If CategoryKensaku_All(CatePath, CateName, CateURL) <> 0 Then
            MessageBox.Show("カテゴリの取得に失敗しました", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        SetListViewColor()
    End Sub
    '条件を指定して検索
    Private Sub 条件を指定して検索KToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 条件を指定して検索KToolStripMenuItem1.Click
        ' The condition search is built and run by MakeJyoukenURLProc, then SetListViewColor
        ' recolours the results; two menu items and a toolbar button share this order.
        MakeJyoukenURLProc()
        SetListViewColor()

    End Sub

    Private Sub 条件を指定して検索KToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 条件を指定して検索KToolStripMenuItem.Click
        MakeJyoukenURLProc()
        SetListViewColor()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' The toolbar button follows the menu item's Enabled state, so disabling that item also
        ' disables this shortcut.
        If Not (条件を指定して検索KToolStripMenuItem1.Enabled) Then Exit Sub
        MakeJyoukenURLProc()
        SetListViewColor()
    End Sub
#End Region

    '保存メニュー
#Region "保存メニュー処理"
    Private Sub リストデータの保存PToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リストデータの保存PToolStripMenuItem1.Click
        ' An empty list is not saved, and SaveListDataProc is called only when rows exist.
        If Me.ListView1.Items.Count = 0 Then Exit Sub
        SaveListDataProc()

    End Sub

    ''' <summary>
    ''' Same body as the save handler above, bound to a second menu item.
    ''' </summary>
    Private Sub リストデータの保存PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リストデータの保存PToolStripMenuItem.Click
        If Me.ListView1.Items.Count = 0 Then Exit Sub
        SaveListDataProc()

    End Sub
#End Region
End Class
