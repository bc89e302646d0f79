' Keeps GodHand_A's list, layout and colours in step with the settings held on mGodHAnd and in the
' INI file. It rebuilds ListView1, marks the rows that match the selected browser tab, applies
' colours parsed from "R,G,B" strings, and saves the search-order, search-speed and panel-split
' choices picked from the menus. ListViewItemComparer sorts rows by column and direction, and
' ListViewResetProc2 installs a fresh one with per-column modes. ExWebBrowser, its helper, the
' event args, the delegate and DWebBrowserEvents2 route the native browser's NewWindow2 callback
' to a managed event whose handlers can redirect or cancel the new window.
' CustomProfessionalColorTable reads the menu colour that TotalCoordinateProc stores on mGodHAnd.
Imports System.ComponentModel
Imports System.Net
Imports System.Web
Imports System.Web.Mail

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads mGodHAnd.PanelType and mGodHAnd.DrawGrdLine, so both must be loaded before this runs.
    ''' It ends by setting mGodHAnd.ListViewResetFlg to False.
    ''' </summary>
    Private Sub ListViewResetProc2()

        ' The list is rebuilt, not cleared. Everything the designer set on the old instance has to
        ' be set again here: the ColumnClick handler, the sorter, the parent panel and the context
        ' menu. Otherwise the new list would lose them. The sorter goes on the list at the first
        ' column click, so until then rows stay in the order they were added.
        Me.ListView1.Dispose()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView1.View = System.Windows.Forms.View.Details
        AddHandler Me.ListView1.ColumnClick, AddressOf Me.ListView1_ColumnClick
        ' The new comparer starts at column 0, ascending, so the column and direction from earlier
        ' clicks are lost. Column 0 compares as String and column 1 as Integer. For any column
        ' past this two-element array, the comparer keeps whichever mode it used last.
        listViewItemSorter = New ListViewItemComparer()
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.Integer}

        Me.ListView1.Height = Me.SplitContainer2.Panel1.Height - 2

        ' Uses the same sizes that PanelSpritChangeProc uses for each PanelType but leaves
        ' SplitContainer2.Orientation as it is. For example, a height of 460 gives a splitter
        ' distance of 460 / 2.3 = 200, and a width of 500 gives 500 / 2.5 = 200.
        If mGodHAnd.PanelType = 0 Then
            Me.ToolStrip2.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
            Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
            SplitContainer2.SplitterDistance = SplitContainer2.Height / 2.3
            Me.ListView1.Width = Me.SplitContainer2.Panel1.Width - 159
        Else
            Me.ToolStrip2.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right))
            SplitContainer2.SplitterDistance = SplitContainer2.Width / 2.5
            Me.ListView1.Width = Me.SplitContainer2.Panel1.Width - 2
        End If

        Me.ListView1.View = System.Windows.Forms.View.Details

        ' DrawGrdLine is compared as the string "1". Any other value, including an empty one,
        ' turns grid lines off.
        If mGodHAnd.DrawGrdLine = "1" Then
            Me.ListView1.GridLines = True
        Else
            Me.ListView1.GridLines = False
        End If
        Me.ListView1.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.ListView1.AutoArrange = False
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView1.HideSelection = True
        ' The check boxes matter later: ListDispCheckChgColorAndText colours checked rows blue
        ' when it removes a row's marker.
        Me.ListView1.CheckBoxes = True

        Me.ListView1.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right))

        ' The list is sized before it is added, so its anchors keep those margins to the panel's
        ' edges when the panel resizes.
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView1)

        Me.ListView1.Visible = True
        ViewSetProc()
        ListSetColorProc()
        Me.ListView1.ContextMenuStrip = Me.ListMenu
        mGodHAnd.ListViewResetFlg = False

    End Sub

    ''' <summary>
    ''' Works in two passes over every row. The first pass removes old "[表示中]" markers and restores
    ''' the row colours. The second pass marks, in red, each row whose text matches the selected
    ''' tab's text.
    ''' </summary>
    Private Sub ListDispCheckChgColorAndText()

        Dim LpCnt As Integer
        Dim SelectedTabText As String

        For LpCnt = 0 To Me.ListView1.Items.Count - 1
            ' InStr finds the marker anywhere in the text, but the Mid below assumes it is at the
            ' start, which is where the second pass puts it. "[表示中] " is six characters, so
            ' Mid(text, 7) turns "[表示中] Foo" into "Foo".
            If Microsoft.VisualBasic.InStr(Me.ListView1.Items(LpCnt).SubItems(1).Text, "[表示中]") > 0 Then
                Me.ListView1.Items(LpCnt).SubItems(1).Text = Microsoft.VisualBasic.Mid(Me.ListView1.Items(LpCnt).SubItems(1).Text, 7)
                ' Only rows that had a marker are recoloured. Checked rows turn blue, and
                ' unchecked rows get ListFontColorRGB. Rows without a marker keep their current
                ' colour.
                If Me.ListView1.Items(LpCnt).Checked Then
                    Me.ListView1.Items(LpCnt).ForeColor = Color.Blue
                Else
                    ' Example of the parse: for "10, 20, 30", R is "10", the rest is " 20, 30", G
                    ' is " 20" and B is "30". Val skips the leading space, which gives (10, 20,
                    ' 30). RGBCutData and the RGBColor fields on mGodHAnd are shared scratch
                    ' values that every such parse overwrites.
                    mGodHAnd.RGBCutData = Microsoft.VisualBasic.Trim(mGodHAnd.ListFontColorRGB)
                    mGodHAnd.RGBColorR = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, 1, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") - 1)
                    mGodHAnd.RGBCutData = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") + 1)
                    mGodHAnd.RGBColorG = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, 1, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") - 1)
                    mGodHAnd.RGBCutData = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") + 1)
                    mGodHAnd.RGBColorB = Microsoft.VisualBasic.Trim(mGodHAnd.RGBCutData)
                    Me.ListView1.Items(LpCnt).ForeColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.RGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorB))
                    mGodHAnd.RGBCutData = ""
                End If
            End If
        Next LpCnt

        ' This exit comes after the first pass, so an empty tab title still clears all markers and
        ' just places no new one.
        If Me.TabControl1.SelectedTab.Text = "" Then
            Exit Sub
        End If
        SelectedTabText = Me.TabControl1.SelectedTab.Text

        For LpCnt = 0 To Me.ListView1.Items.Count - 1
            ' BrowserTabText chooses which column is compared with the tab text: "0" compares
            ' column 1 and "1" compares column 2. Any other value marks nothing. The marker always
            ' goes into column 1, and every matching row is marked, so duplicate rows all turn
            ' red.
            Select Case mGodHAnd.BrowserTabText
                Case "0"
                    ' This exact match on column 1 works only because the first pass has already
                    ' removed the marker from that column.
                    If Me.ListView1.Items(LpCnt).SubItems(1).Text = SelectedTabText Then
                        Me.ListView1.Items(LpCnt).SubItems(1).Text = "[表示中] " & Me.ListView1.Items(LpCnt).SubItems(1).Text
                        Me.ListView1.Items(LpCnt).ForeColor = Color.Red
                    End If
                Case "1"
                    If Me.ListView1.Items(LpCnt).SubItems(2).Text = SelectedTabText Then
                        Me.ListView1.Items(LpCnt).SubItems(1).Text = "[表示中] " & Me.ListView1.Items(LpCnt).SubItems(1).Text
                        Me.ListView1.Items(LpCnt).ForeColor = Color.Red
                    End If
            End Select
        Next LpCnt

    End Sub

    ''' <summary>
    ''' The new-tab menu item is turned off while the selected tab's title contains either of these
    ''' strings. ToolStripButton18_Click gives a tab a title containing the first one.
    ''' </summary>
    Private Sub TabControl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseUp
        If Microsoft.VisualBasic.InStr(Me.TabControl1.SelectedTab.Text, "サムネイル画像") > 0 Or _
        Microsoft.VisualBasic.InStr(Me.TabControl1.SelectedTab.Text, "プレビュー") > 0 Then
            Me.新しいタブToolStripMenuItem.Enabled = False
        Else
            Me.新しいタブToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs again on every tab change, so the marked rows follow the tab being shown.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ListDispCheckChgColorAndText()
    End Sub

    ''' <summary>
    ''' Parses FormBackColorRGB for the container backgrounds and the menu colour, then parses
    ''' FormFontColorRGB for the strip text colours. Both strings go through the same
    ''' comma-splitting steps as ListFontColorRGB.
    ''' </summary>
    Private Sub TotalCoordinateProc()
        mGodHAnd.RGBCutData = Microsoft.VisualBasic.Trim(mGodHAnd.FormBackColorRGB)
        mGodHAnd.RGBColorR = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, 1, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") - 1)
        mGodHAnd.RGBCutData = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") + 1)
        mGodHAnd.RGBColorG = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, 1, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") - 1)
        mGodHAnd.RGBCutData = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") + 1)
        mGodHAnd.RGBColorB = Microsoft.VisualBasic.Trim(mGodHAnd.RGBCutData)
        Me.SplitContainer1.BackColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.RGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorB))
        Me.SplitContainer2.BackColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.RGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorB))
        Me.TabControl1.BackColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.RGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.RGBColorB))

        ' The Menu fields must be set before the renderer below paints anything, because
        ' CustomProfessionalColorTable builds its colour from them.
        mGodHAnd.MenuRGBColorR = mGodHAnd.RGBColorR
        mGodHAnd.MenuRGBColorG = mGodHAnd.RGBColorG
        mGodHAnd.MenuRGBColorB = mGodHAnd.RGBColorB
        ' ToolStripManager.Renderer applies to every strip whose RenderMode is ManagerRenderMode.
        ' The new colour table reads the current Menu fields whenever the renderer asks for a
        ' colour.
        ToolStripManager.Renderer = New System.Windows.Forms.ToolStripProfessionalRenderer(New CustomProfessionalColorTable())

        mGodHAnd.RGBCutData = ""

        mGodHAnd.RGBCutData = Trim(mGodHAnd.FormFontColorRGB)
        mGodHAnd.RGBColorR = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, 1, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") - 1)
        mGodHAnd.RGBCutData = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") + 1)
        mGodHAnd.RGBColorG = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, 1, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") - 1)
        mGodHAnd.RGBCutData = Microsoft.VisualBasic.Mid(mGodHAnd.RGBCutData, Microsoft.VisualBasic.InStr(mGodHAnd.RGBCutData, ",") + 1)
        mGodHAnd.RGBColorB = Microsoft.VisualBasic.Trim(mGodHAnd.RGBCutData)
        mGodHAnd.RGBCutData = ""
        ' The font colour is copied into the Fore fields before the three strips are coloured from
        ' them.
        mGodHAnd.ForeRGBColorR = mGodHAnd.RGBColorR
        mGodHAnd.ForeRGBColorG = mGodHAnd.RGBColorG
        mGodHAnd.ForeRGBColorB = mGodHAnd.RGBColorB
        Me.ToolStrip1.ForeColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorB))
        Me.ToolStrip2.ForeColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorB))
        Me.MenuStrip1.ForeColor = Color.FromArgb(Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorR), Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorG), Microsoft.VisualBasic.Val(mGodHAnd.ForeRGBColorB))

    End Sub

    ''' <summary>
    ''' Each of the seven sort-order handlers follows the same pattern with its own code from 0 to
    ''' 6. It calls KensakuModeTypeClear, writes the code under SearchCategory/SearchModeType in
    ''' AUCTIONINI, stores it on mGodHAnd, and checks both menu items it handles so the two menus
    ''' agree.
    ''' </summary>
    Private Sub Yahooオークション標準HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yahooオークション標準HToolStripMenuItem.Click, Yahooオークション標準AToolStripMenuItem.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "0", AUCTIONINI)
        mGodHAnd.SearchModeType = "0"
        Me.Yahooオークション標準HToolStripMenuItem.Checked = True
        Me.Yahooオークション標準AToolStripMenuItem.Checked = True
    End Sub

    Private Sub 残り時間が短い順BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 残り時間が短い順BToolStripMenuItem.Click, 残り時間が短い順BToolStripMenuItem1.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "1", AUCTIONINI)
        mGodHAnd.SearchModeType = "1"
        Me.残り時間が短い順BToolStripMenuItem.Checked = True
        Me.残り時間が短い順BToolStripMenuItem1.Checked = True
    End Sub

    Private Sub 残り時間が長い順CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 残り時間が長い順CToolStripMenuItem.Click, 残り時間が長い順CToolStripMenuItem1.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "2", AUCTIONINI)
        mGodHAnd.SearchModeType = "2"
        Me.残り時間が長い順CToolStripMenuItem.Checked = True
        Me.残り時間が長い順CToolStripMenuItem1.Checked = True
    End Sub

    Private Sub 現在価格が安い順DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 現在価格が安い順DToolStripMenuItem.Click, 現在価格が安い順DToolStripMenuItem1.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "3", AUCTIONINI)
        mGodHAnd.SearchModeType = "3"
        Me.現在価格が安い順DToolStripMenuItem.Checked = True
        Me.現在価格が安い順DToolStripMenuItem1.Checked = True
    End Sub

    Private Sub 現在価格が高い順EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 現在価格が高い順EToolStripMenuItem.Click, 現在価格が高い順EToolStripMenuItem1.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "4", AUCTIONINI)
        mGodHAnd.SearchModeType = "4"
        Me.現在価格が高い順EToolStripMenuItem.Checked = True
        Me.現在価格が高い順EToolStripMenuItem1.Checked = True
    End Sub

    Private Sub 入札件数が少ない順FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 入札件数が少ない順FToolStripMenuItem.Click, 入札件数が少ない順FToolStripMenuItem1.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "5", AUCTIONINI)
        mGodHAnd.SearchModeType = "5"
        Me.入札件数が少ない順FToolStripMenuItem.Checked = True
        Me.入札件数が少ない順FToolStripMenuItem1.Checked = True
    End Sub

    Private Sub 入札件数が多い順GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 入札件数が多い順GToolStripMenuItem.Click, 入札件数が多い順GToolStripMenuItem1.Click
        KensakuModeTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchModeType", "6", AUCTIONINI)
        mGodHAnd.SearchModeType = "6"
        Me.入札件数が多い順GToolStripMenuItem.Checked = True
        Me.入札件数が多い順GToolStripMenuItem1.Checked = True
    End Sub

    ''' <summary>
    ''' The three speed handlers work the same way with codes 0 to 2 under SearchSpeedPlus, calling
    ''' KensakuSpeedTypeClear before they check their pair of items.
    ''' </summary>
    Private Sub 標準検索HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 標準検索HToolStripMenuItem.Click, 標準モードで検索HToolStripMenuItem.Click
        KensakuSpeedTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchSpeedPlus", "0", AUCTIONINI)
        mGodHAnd.SearchSpeedPlus = "0"
        Me.標準検索HToolStripMenuItem.Checked = True
        Me.標準モードで検索HToolStripMenuItem.Checked = True
    End Sub

    Private Sub 簡易検索KToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 簡易検索KToolStripMenuItem.Click, 簡易モードで検索KToolStripMenuItem.Click
        KensakuSpeedTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchSpeedPlus", "1", AUCTIONINI)
        mGodHAnd.SearchSpeedPlus = "1"
        Me.簡易検索KToolStripMenuItem.Checked = True
        Me.簡易モードで検索KToolStripMenuItem.Checked = True
    End Sub

    Private Sub 神速モードで検索神速GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 神速モードで検索神速GToolStripMenuItem.Click, 神速モードで検索神速GToolStripMenuItem1.Click
        KensakuSpeedTypeClear()
        mGodHAnd.PutIni("SearchCategory", "SearchSpeedPlus", "2", AUCTIONINI)
        mGodHAnd.SearchSpeedPlus = "2"
        Me.神速モードで検索神速GToolStripMenuItem.Checked = True
        Me.神速モードで検索神速GToolStripMenuItem1.Checked = True
    End Sub

    ''' <summary>
    ''' Shown without blocking and on top, with the main form's opacity. It is not disposed here, so
    ''' repeat clicks show the same default instance again.
    ''' </summary>
    Private Sub ショートカットリファレンスToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ショートカットリファレンスToolStripMenuItem.Click
        GodHand_H2.Opacity = Me.Opacity
        GodHand_H2.TopMost = True
        GodHand_H2.Show()
    End Sub

    ''' <summary>
    ''' Marking Enter and Esc as handled stops the combo box from processing those two characters
    ''' itself.
    ''' </summary>
    Private Sub ToolStripComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripComboBox1.KeyPress
        If (e.KeyChar = ChrW(&HD) OrElse e.KeyChar = ChrW(&H1B)) Then
            '&HD=Enter &H1B=Esc
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The dialog is modal, so Dispose runs only after it closes. The next access to the default
    ''' instance then creates a new form.
    ''' </summary>
    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        GodHand_V.Opacity = Me.Opacity
        GodHand_V.TopMost = True
        GodHand_V.ShowDialog()
        GodHand_V.Dispose()
    End Sub

    ''' <summary>
    ''' Opens HELPFILEPATH in the browser chosen by GetWebBrowserIndex, just as
    ''' ToolStripButton7_Click does.
    ''' </summary>
    Private Sub ヘルプを開くHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ヘルプを開くHToolStripMenuItem.Click
        Dim WebBrowserIndex = GetWebBrowserIndex()
        Me.MyWebBrowser(WebBrowserIndex).Navigate(HELPFILEPATH)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Dim WebBrowserIndex = GetWebBrowserIndex()
        Me.MyWebBrowser(WebBrowserIndex).Navigate(HELPFILEPATH)
    End Sub

    ''' <summary>
    ''' Does nothing on an empty list. Otherwise it sets ThumbPreview and gives the current tab a
    ''' title containing "サムネイル画像", so TabControl1_MouseUp will turn off the new-tab item for that
    ''' tab. It then loads INETTHUMBNAIL.
    ''' </summary>
    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click, _
    サムネイル画像一覧TToolStripMenuItem.Click, 画像一覧TToolStripMenuItem.Click

        If Me.ListView1.Items.Count = 0 Then Exit Sub

        ThumbPreview = True
        Me.TabControl1.TabPages(Me.TabControl1.SelectedIndex).Text = "サムネイル画像一覧"
        Dim WebBrowserIndex = GetWebBrowserIndex()
        Me.MyWebBrowser(WebBrowserIndex).Navigate(INETTHUMBNAIL)
    End Sub


    Private Sub 製品版の購入BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 製品版の購入BToolStripMenuItem.Click
        Dim WebBrowserIndex = GetWebBrowserIndex()
        Me.MyWebBrowser(WebBrowserIndex).Navigate(HELPFILEPATH_BUY)
    End Sub

    ''' <summary>
    ''' "0" gives a horizontal split and "1" a vertical split, and each sets the same sizes and
    ''' PanelType that ListViewResetProc2 later reads. Any other string leaves the layout and
    ''' PanelType unchanged but is still written to the INI file.
    ''' </summary>
    Private Sub PanelSpritChangeProc(ByVal PanelTypeMode As String)

        Select Case PanelTypeMode
            Case "0"
                Me.ToolStrip2.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
                Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
                Me.SplitContainer2.Orientation = Orientation.Horizontal
                Me.SplitContainer2.SplitterDistance = Me.SplitContainer2.Height / 2.3
                Me.ListView1.Width = Me.SplitContainer2.Panel1.Width - 159
                mGodHAnd.PanelType = 0

            Case "1"
                Me.ToolStrip2.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right))
                Me.SplitContainer2.Orientation = Orientation.Vertical
                Me.SplitContainer2.SplitterDistance = Me.SplitContainer2.Width / 2.5
                Me.ListView1.Width = Me.SplitContainer2.Panel1.Width - 2
                mGodHAnd.PanelType = 1
        End Select
        mGodHAnd.PutIni("SystemOption", "PanelTypeMode", PanelTypeMode, AUCTIONINI)
    End Sub

    ''' <summary>
    ''' Returns early when the split already has this orientation, so no layout change or INI write
    ''' happens.
    ''' </summary>
    Private Sub 縦に分割するHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 縦に分割するHToolStripMenuItem.Click
        If Me.SplitContainer2.Orientation = Orientation.Vertical Then Exit Sub
        PanelSpritChangeProc("1")
    End Sub

    Private Sub 横に分割するWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横に分割するWToolStripMenuItem.Click
        If Me.SplitContainer2.Orientation = Orientation.Horizontal Then Exit Sub
        PanelSpritChangeProc("0")
    End Sub

    ''' <summary>
    ''' ListViewItemの並び替えをするクラス
    ''' </summary>
    Public Class ListViewItemComparer
        Implements System.Collections.IComparer

        '並び替え方法の列挙型
        Public Enum ComparerMode
            [String]
            [Integer]
            DateTime
        End Enum

        Private _column As Integer
        Private _order As System.Windows.Forms.SortOrder
        Private _mode As ComparerMode
        ''' <summary>
        ''' When set, this array gives the mode for each column by index and overrides Mode inside
        ''' Compare.
        ''' </summary>
        Private _columnModes As ComparerMode()

        '並び替える列番号
        '同じ列がクリックされたとき、昇順降順を切り替える
        Public Property Column() As Integer
            Get
                Return _column
            End Get
            Set(ByVal Value As Integer)
                ' Setting the current column again flips the direction, and setting a different
                ' column keeps it. For example, from column 0 ascending, setting 1 stays ascending
                ' and setting 1 again gives descending. SortOrder.None is never flipped.
                If _column = Value Then
                    If _order = System.Windows.Forms.SortOrder.Ascending Then
                        _order = System.Windows.Forms.SortOrder.Descending
                    ElseIf _order = System.Windows.Forms.SortOrder.Descending Then
                        _order = System.Windows.Forms.SortOrder.Ascending
                    End If
                End If
                _column = Value
            End Set
        End Property

        '並び替え方法
        Public Property Order() As System.Windows.Forms.SortOrder
            Get
                Return _order
            End Get
            Set(ByVal Value As System.Windows.Forms.SortOrder)
                _order = Value
            End Set
        End Property

        '並び替え方法を指定
        Public Property Mode() As ComparerMode
            Get
                Return _mode
            End Get
            Set(ByVal Value As ComparerMode)
                _mode = Value
            End Set
        End Property

        '各列の並べ替え方法を指定する
        Public WriteOnly Property ColumnModes() As ComparerMode()
            Set(ByVal value As ComparerMode())
                _columnModes = value
            End Set
        End Property

        ''' <summary>
        ''' Takes the starting column, direction and mode directly. Column modes stay unset until
        ''' ColumnModes is assigned.
        ''' </summary>
        Public Sub New(ByVal col As Integer, ByVal ord As System.Windows.Forms.SortOrder, ByVal cmod As ComparerMode)
            '初期化
            _column = col
            _order = ord
            _mode = cmod
        End Sub

        ''' <summary>
        ''' Starts at column 0, ascending, comparing as String.
        ''' </summary>
        Public Sub New()
            '並び替える列番号の初期値は0
            '並び方法の初期値は昇順
            _column = 0
            _order = System.Windows.Forms.SortOrder.Ascending
            _mode = ComparerMode.String
        End Sub

        ' xがyより小さいときは負の数、大きいときは正の数、
        ' 同じときは0を返す
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            ' The casts come before the error trap, so x and y must be ListViewItems. After the
            ' trap, a failed parse or a missing subitem skips its assignment, so Compare keeps 0
            ' and the two rows count as equal.
            Compare = 0
            Dim itemx As ListViewItem = CType(x, ListViewItem)
            Dim itemy As ListViewItem = CType(y, ListViewItem)
            ' With ColumnModes set to {String, Integer}, column 1 uses Integer. Column 3 is past
            ' the array, so _mode keeps the value from the previous call.
            If Not _columnModes Is Nothing AndAlso _columnModes.Length > _column Then
                _mode = _columnModes(_column)
            End If
            'エラーの時は無視
            On Error Resume Next
            Select Case _mode
                Case ComparerMode.String, ComparerMode.Integer
                    Compare = String.Compare(itemx.SubItems(_column).Text, itemy.SubItems(_column).Text)
                Case ComparerMode.Integer
                    Compare = Integer.Parse(itemx.SubItems(_column).Text) - Integer.Parse(itemy.SubItems(_column).Text)
                Case ComparerMode.DateTime
                    Compare = DateTime.Compare(DateTime.Parse(itemx.SubItems(_column).Text), DateTime.Parse(itemy.SubItems(_column).Text))
            End Select

            '降順にする
            If _order = System.Windows.Forms.SortOrder.Descending Then
                Compare = -Compare
            ElseIf _order = System.Windows.Forms.SortOrder.None Then
                Compare = 0
            End If

            ' Every comparison sets this shared flag to True, and nothing in this class resets it.
            mGodHAnd.SortJikkouFlg = True

        End Function

    End Class

End Class

    ''' <summary>
    ''' Extends WebBrowser to expose the native control's Application and RegisterAsBrowser
    ''' properties and its NewWindow2 event. It does this by adding its own COM event sink beside
    ''' the one the base class creates.
    ''' </summary>
    Class ExWebBrowser
        Inherits WebBrowser

        ''' <summary>
        ''' The cookie holds the connection-point link from CreateSink until DetachSink.
        ''' </summary>
        Private cookie As AxHost.ConnectionPointCookie
        Private helper As WebBrowser2EventHelper

        <System.Runtime.InteropServices.DispIdAttribute(200), _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Application() As Object
        Get
            ' Return the native WebBrowser's Application property
            If IsNothing(Me.ActiveXInstance) Then
                ' ActiveXInstance is Nothing until the native control has been created, so these
                ' properties throw instead of failing in the late-bound call.
                Throw New AxHost.InvalidActiveXStateException("Application", AxHost.ActiveXInvokeKind.PropertyGet)
            End If
            ' The late-bound call returns the native Application object. A NewWindow2 handler can
            ' pass this object back through ppDisp to send the new window into this control.
            Return Me.ActiveXInstance.Application
        End Get
        End Property

        <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
         System.Runtime.InteropServices.DispIdAttribute(552)> _
        Public Property RegisterAsBrowser() As Boolean
        Get
            ' Return the native WebBrowser's RegisterAsBrowser property
            If IsNothing(Me.ActiveXInstance) Then
                Throw New AxHost.InvalidActiveXStateException("RegisterAsBrowser", AxHost.ActiveXInvokeKind.PropertyGet)
            End If
            Return Me.ActiveXInstance.RegisterAsBrowser
        End Get
        Set(ByVal value As Boolean)
            ' Set the native WebBrowser's RegisterAsBrowser property
            If IsNothing(Me.ActiveXInstance) Then
                Throw New AxHost.InvalidActiveXStateException("RegisterAsBrowser", AxHost.ActiveXInvokeKind.PropertySet)
            End If
            Me.ActiveXInstance.RegisterAsBrowser = value
        End Set
        End Property

        <System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.LinkDemand, Name:="FullTrust")> _
        Protected Overrides Sub CreateSink()
            ' The base sink is created first so that ActiveXInstance exists when the connection
            ' point is opened.
            MyBase.CreateSink()

            ' Listen for events of the native WebBrowser
            Me.helper = New WebBrowser2EventHelper(Me)
            ' Connects the helper to the control's DWebBrowserEvents2 connection point so that the
            ' native events reach WebBrowser2EventHelper.
            Me.cookie = New AxHost.ConnectionPointCookie(Me.ActiveXInstance, Me.helper, GetType(DWebBrowserEvents2))
        End Sub

        <System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.LinkDemand, Name:="FullTrust")> _
        Protected Overrides Sub DetachSink()
            ' Disconnects before the base detaches. Setting the cookie to Nothing makes a second
            ' DetachSink call skip this step.
            If Not (Me.cookie Is Nothing) Then
                Me.cookie.Disconnect()
                Me.cookie = Nothing
            End If
            MyBase.DetachSink()
        End Sub

        Public Event NewWindow2 As WebBrowserNewWindow2EventHandler
        ''' <summary>
        ''' Overridable so a subclass can handle NewWindow2 without adding a handler.
        ''' </summary>
        Protected Overridable Sub OnNewWindow2(ByVal e As WebBrowserNewWindow2EventArgs)
            RaiseEvent NewWindow2(Me, e)
        End Sub

        ''' <summary>
        ''' StandardOleMarshalObject makes COM use standard marshaling for the callbacks, so they
        ''' reach the thread that created the control.
        ''' </summary>
        Private Class WebBrowser2EventHelper
            Inherits System.Runtime.InteropServices.StandardOleMarshalObject
            Implements DWebBrowserEvents2

            Private parent As ExWebBrowser
            Public Sub New(ByVal parent As ExWebBrowser)
                MyBase.New()
                Me.parent = parent
            End Sub

            ''' <summary>
            ''' Handlers see the arguments, and their changes to ppDisp and Cancel are copied back
            ''' into the ByRef parameters. Replacing ppDisp redirects the new window, and setting
            ''' Cancel to True suppresses it.
            ''' </summary>
            Public Sub NewWindow2(ByRef ppDisp As Object, ByRef cancel As Boolean) Implements DWebBrowserEvents2.NewWindow2
                Dim e As New WebBrowserNewWindow2EventArgs(ppDisp)
                Me.parent.OnNewWindow2(e)
                ppDisp = e.ppDisp
                cancel = e.Cancel
            End Sub
        End Class

    End Class

    ''' <summary>
    ''' Cancel comes from CancelEventArgs and starts as False. ppDisp can be set so a handler can
    ''' supply a different target.
    ''' </summary>
    Public Class WebBrowserNewWindow2EventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private ppDispValue As Object
        Public Sub New(ByVal ppDisp As Object)
            MyBase.New()
            Me.ppDispValue = ppDisp
        End Sub

        Public Property ppDisp() As Object
        Get
            Return Me.ppDispValue
        End Get
        Set(ByVal Value As Object)
            Me.ppDispValue = Value
        End Set
        End Property

    End Class

    ''' <summary>
    ''' Declared as a dispatch-only interface, so the control calls NewWindow2 through DispId 251,
    ''' not through a vtable slot.
    ''' </summary>
    <System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.Guid("34A715A0-6587-11D0-924A-0020AFC7AC4D"), _
     System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), _
     System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)> _
    Public Interface DWebBrowserEvents2
        <System.Runtime.InteropServices.DispId(251)> _
        Sub NewWindow2(<System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)> ByRef ppDisp As Object, <System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()> ByRef cancel As Boolean)
    End Interface

    ''' <summary>
    ''' The signature for ExWebBrowser.NewWindow2 handlers.
    ''' </summary>
    Public Delegate Sub WebBrowserNewWindow2EventHandler(ByVal sender As Object, ByVal e As WebBrowserNewWindow2EventArgs)

    ''' <summary>
    ''' メニューの色を MenuRGBColorR/G/B から取る配色表
    ''' </summary>
    Public Class CustomProfessionalColorTable
        Inherits ProfessionalColorTable

        ''' <summary>
        ''' Builds the colour from the shared Menu fields on each call, so changes to those fields
        ''' show on the next paint.
        ''' </summary>
        Private ReadOnly Property MenuColor() As Color
            Get
                Return Color.FromArgb(Val(mGodHAnd.MenuRGBColorR), Val(mGodHAnd.MenuRGBColorG), Val(mGodHAnd.MenuRGBColorB))
            End Get
        End Property

        ''' <summary>
        ''' This property and the five after it all return MenuColor, so drop-down backgrounds,
        ''' image margins and menu strip gradients become a single flat colour.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
            Get
                Return MenuColor
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
            Get
                Return MenuColor
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
            Get
                Return MenuColor
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
            Get
                Return MenuColor
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
            Get
                Return MenuColor
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
            Get
                Return MenuColor
            End Get
        End Property
    End Class
