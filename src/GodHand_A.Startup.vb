' Runs the main form's one-time startup on its first activation. On every activation it checks
' that a network interface is available; if none is, it shows a modal notice and ends the process.
' Otherwise it disables the form, loads the INI settings into shared fields, and builds the
' context menus, login dropdown, tree, list and first browser page. Only then does it re-enable
' the form and set FirstFlg. LoadXMLSetting must run before the other steps, because they read the
' fields it fills, such as PanelCutMode and TreeViewIcon.
Imports Microsoft
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Net
Imports System.Net.Dns
Imports System.Web
Imports System.Media
Imports System.Drawing
Imports Microsoft.Win32

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handler methods can attach to it with Handles clauses; nothing in
    ''' this file assigns it.
    ''' </summary>
    Private WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser

    ''' <summary>
    ''' Called during first activation while the form is disabled, so each control has its
    ''' right-click menu before the user can reach it.
    ''' </summary>
    Private Sub SetControlMenu()
        TreeView1.ContextMenuStrip = Jikkou 'TreeViewコンテキストメニュー設定
        ListView1.ContextMenuStrip = ListMenu 'ListVIewコンテキストメニュー設定
        TabControl1.ContextMenuStrip = TabMenu 'TabControl1(ブラウザエリア)コンテキストメニュー設定
        NotifyIcon1.ContextMenuStrip = TaskBarMenu
    End Sub

    ''' <summary>
    ''' Rebuilds the login ID dropdown from the INETUSERID file. Each line holds fields ended by
    ''' ";\%", and the first field is the ID shown. For example, "abc;\%xyz;\%" gives AuctionID "abc"
    ''' and AuctionPASS "xyz".
    ''' </summary>
    Private Sub SetUserIDDrop()
        Dim Temp As String = ""
        Dim idcnt As Integer = 0
        Dim AuctionID As String = ""
        Dim AuctionPASS As String = ""
        Dim freeNum As Integer

        ' FreeFile returns an unused file number for the VB file functions below; the same number
        ' must be passed to FileClose.
        freeNum = FreeFile()
        ' Clearing first makes each call rebuild the list rather than append, and keeps idcnt
        ' equal to the index of each newly added item.
        ToolStripDropDownButton2.DropDownItems.Clear() '項目ＣＬＥＡＲ
        ' Opens INETUSERID for reading. If it cannot be opened, FileOpen raises an exception and
        ' the dropdown is left empty, because it was already cleared.
        FileOpen(freeNum, INETUSERID, OpenMode.Input)

        Do Until EOF(freeNum)                ' ファイルの終わりになるまで繰り返す
            Temp = LineInput(freeNum)        ' 1行読み込む
            ' Every line must contain ";\%". InStr returns 0 when it is absent, which gives Mid a
            ' length of -1 and raises an exception.
            AuctionID = Mid(Temp, 1, InStr(Temp, ";\%") - 1)
            ' Skips past the first separator, which is three characters long. For "abc;\%xyz;\%",
            ' InStr gives 4, so Mid starts at 7 and leaves "xyz;\%" for the next search.
            Temp = Mid(Temp, InStr(Temp, ";\%") + 3)
            AuctionPASS = Mid(Temp, 1, InStr(Temp, ";\%") - 1)
            ToolStripDropDownButton2.DropDownItems.Add(AuctionID, My.Resources.status_offline)
            ' Index idcnt points at the item just added, because the items were cleared and idcnt
            ' counts additions from zero.
            ToolStripDropDownButton2.DropDownItems(idcnt).ToolTipText = AuctionID & "でYahoo!オークションにログインします"
            idcnt += 1
        Loop

        FileClose(freeNum)                               ' ファイルを閉じる

        ' An empty file leaves idcnt at 0. A single busy-icon placeholder is then added at index 0
        ' to prompt the user to set up a login.
        If idcnt = 0 Then
            ToolStripDropDownButton2.DropDownItems.Add("ログインＩＤ未登録", My.Resources.status_busy)
            ToolStripDropDownButton2.DropDownItems(0).ToolTipText = "Yahoo!ログイン設定を行って下さい"
        End If
    End Sub

    ''' <summary>
    ''' Returns whatever GetIsNetworkAvailable reports, which is true when any network interface is
    ''' up. That does not show that a particular site can be reached.
    ''' </summary>
    Private Function NetworkConnectCheck() As Boolean
        If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Adds six placeholder rows with alternating grey and near-white backgrounds and a
    ''' remaining-time subitem. The fixed indexes 0 to 5 assume ListView1 was empty before the call.
    ''' </summary>
    Private Sub DebugListAdd()
        With ListView1
            .Items.Add("", 0)
            .Items(0).BackColor = Color.FromArgb(239, 239, 239)
            .Items(0).SubItems.Add("13 時間")
            .Items.Add("", 0)
            .Items(1).BackColor = Color.FromArgb(255, 251, 255)
            .Items(1).SubItems.Add("7 時間")
            .Items.Add("", 0)
            .Items(2).BackColor = Color.FromArgb(239, 239, 239)
            .Items(2).SubItems.Add("10 日")
            .Items.Add("", 0)
            .Items(3).BackColor = Color.FromArgb(255, 251, 255)
            .Items(3).SubItems.Add("15 分")
            .Items.Add("", 0)
            .Items(4).BackColor = Color.FromArgb(239, 239, 239)
            .Items(4).SubItems.Add("5 日")
            .Items.Add("", 0)
            .Items(5).BackColor = Color.FromArgb(255, 251, 255)
            .Items(5).SubItems.Add("3 分")
        End With
    End Sub

    ''' <summary>
    ''' Activated fires each time the window regains focus, so the network check repeats on every
    ''' activation, while the setup below is guarded by FirstFlg.
    ''' </summary>
    Private Sub GodHand_A_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim DummyWin As GodHand_E

        ' When offline, the notice window copies this form's opacity and is shown modally. End
        ' then stops the process at once, so nothing after this block runs.
        If NetworkConnectCheck() = False Then
            DummyWin = New GodHand_E
            DummyWin.Opacity = Me.Opacity
            DummyWin.Label1.Text = "ネットワークに接続されていません"
            DummyWin.ShowDialog(Me)
            DummyWin.Dispose()
            GodHand_E.Close()
            Me.Close()
            End
        End If
        ' FirstFlg limits initialization to the first activation that finds a network connection.
        If FirstFlg = False Then
            '起動初期化
            '初期設定
            ListView1.Enabled = False
            TreeView1.Enabled = False

            ' Disabling the whole form during setup keeps user input away from controls that are
            ' not yet built; it is re-enabled only after every step finishes.
            Me.Enabled = False
            SetControlMenu()        'コンテキストメニュー設定
            ' Must come first: the calls that follow depend on the fields it sets, for example
            ' PanelCutMode on the next lines and TreeViewIcon in SetTreeVIewIcons.
            LoadXMLSetting()        'XMLの設定を読み込む
            SetUserIDDrop() 'ログインゾーン用マジックドロップ設定
            FormBootSettingProc()   'オプション設定
            PanelSpritChangeProc(PanelCutMode) 'ウインドウペイン初期設定
            TotalCoordinateProc()   'ソート初期座標セット
            ViewSetProc() 'コンテナーをセットする

            ' Runs before Treeviewsetproc so that the nodes it loads pick their images from the
            ' chosen ImageList.
            SetTreeVIewIcons()  'TreeViewアイコンセット処理
            Treeviewsetproc()   'TreeView情報を読み込む

            CareerLoad()

            SetTreeViewMenu()   'カテゴリ内の全商品を取得メニュー属性設定
            SetListViewProc() 'リストビュー項目設定
            SetFormSizeProc()   'フォームサイズを前回か直前のサイズにする
            SetStatusBarProc()  'ステータスバー表示・非表示セット(デフォは表示)
            AccessFirstBrowser()    '起動時の初期アクセスページを開始
            Me.Enabled = True
            ListView1.Enabled = True
            TreeView1.Enabled = True


            ' Set only after all steps succeed. If any step throws, the flag stays False and the
            ' next activation runs the whole sequence again.
            FirstFlg = True

            SortJikkouFlg = False
        End If
    End Sub

    Sub SetTreeVIewIcons() 'TreeViewアイコンセット処理
        ' TreeViewIcon is the INI string. Values that match no case, including the empty default,
        ' leave the ImageList as it was. "5" maps to BookMenu12, and "6" onward map to BookMenu4
        ' through BookMenu11, so the numbers do not follow the list names.
        Select Case TreeViewIcon
            Case "1"
                TreeView1.ImageList = ImageList1
            Case "2"
                TreeView1.ImageList = BookMenu1
            Case "3"
                TreeView1.ImageList = BookMenu2
            Case "4"
                TreeView1.ImageList = BookMenu3
            Case "6"
                TreeView1.ImageList = BookMenu4
            Case "7"
                TreeView1.ImageList = BookMenu5
            Case "8"
                TreeView1.ImageList = BookMenu6
            Case "9"
                TreeView1.ImageList = BookMenu7
            Case "10"
                TreeView1.ImageList = BookMenu8
            Case "11"
                TreeView1.ImageList = BookMenu9
            Case "12"
                TreeView1.ImageList = BookMenu10
            Case "13"
                TreeView1.ImageList = BookMenu11
            Case "5"
                TreeView1.ImageList = BookMenu12
            Case "14"
                TreeView1.ImageList = BookMenu13
        End Select
    End Sub

    ''' <summary>
    ''' Each category command exists as two menu items, with and without the trailing 1, and both
    ''' copies start disabled.
    ''' </summary>
    Sub SetTreeViewMenu() 'カテゴリ関連メニューを初期状態で無効にする
        カテゴリを開くOToolStripMenuItem1.Enabled = False
        カテゴリを開くOToolStripMenuItem.Enabled = False
        カテゴリを閉じるCToolStripMenuItem1.Enabled = False
        カテゴリを閉じるCToolStripMenuItem.Enabled = False
        条件を指定して検索KToolStripMenuItem.Enabled = False
        条件を指定して検索KToolStripMenuItem1.Enabled = False

        カテゴリ内の全商品を取得SToolStripMenuItem.Enabled = False
        カテゴリ内の全商品を取得ToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Each GetIni call takes section, key, default and file, and reads AUCTIONINI rather than XML.
    ''' The values are stored as strings in shared fields, and the default is used when a key is
    ''' missing.
    ''' </summary>
    Sub LoadXMLSetting() 'XMLの設定を読み込む
        '機能制限：システムオプション-環境設定-システムの履歴保存数を10以上にできない
        Select Case EditionMode
            ' Edition 0 fixes the history count at "10". Editions 1 and 2 read it with a default
            ' of "50". Any other EditionMode leaves LoadLogCnt unchanged.
            Case 0
                LoadLogCnt = "10"
            Case 1
                LoadLogCnt = GetIni("SystemOption", "PreservationLog", "50", AUCTIONINI)
            Case 2
                LoadLogCnt = GetIni("SystemOption", "PreservationLog", "50", AUCTIONINI)
        End Select
        FirstAccessURL = GetIni("Browser", "FirststageURL", "", AUCTIONINI)
        ' FormHeight and FormWidth are read here and again into LastFormHeight and LastFormWidth,
        ' so both pairs hold the same values.
        FormHeightSize = GetIni("SystemOption", "FormHeight", "", AUCTIONINI)
        FormWidthSize = GetIni("SystemOption", "FormWidth", "", AUCTIONINI)
        StatusBarDisp = GetIni("SystemOption", "StatusBar", "1", AUCTIONINI)
        TreeViewIcon = GetIni("SystemOption", "TreeIcon", "", AUCTIONINI)
        BrowserTabText = GetIni("Browser", "TabCaption", "0", AUCTIONINI)
        SearchAllEnabled = GetIni("SearchCategory", "AllEnabled", "0", AUCTIONINI)
        BootStyle = GetIni("SystemOption", "BootStyle", "0", AUCTIONINI)
        LastSizeApply = GetIni("SystemOption", "LastSizeApply", "0", AUCTIONINI)
        LastFormWidth = GetIni("SystemOption", "FormWidth", "", AUCTIONINI)
        LastFormHeight = GetIni("SystemOption", "FormHeight", "", AUCTIONINI)
        TaskIconVisible = GetIni("SystemOption", "TaskIcon", "1", AUCTIONINI)
        ShortCutPopup = GetIni("SystemOption", "ShortPop", "1", AUCTIONINI)

        FormOpacity = GetIni("SystemOption", "FormOpacity", "0", AUCTIONINI)
        SystemToolsBar = GetIni("SystemOption", "SystemToolsBar", "1", AUCTIONINI)
        TabBrowserToolsBar = GetIni("SystemOption", "TabBrowserToolsBar", "1", AUCTIONINI)
        BootCateAcquire = GetIni("SearchCategory", "BootCategoryAcquire", "1", AUCTIONINI)
        CancelAvailable = GetIni("SearchCategory", "CancelAvailable", "1", AUCTIONINI)
        SearchStatus = GetIni("SearchCategory", "SearchStatus", "1", AUCTIONINI)
        SearchEndPop = GetIni("SearchCategory", "SearchCompletPop", "1", AUCTIONINI)
        SearchCancelPop = GetIni("SearchCategory", "SearchCancelPop", "1", AUCTIONINI)
        SearchFailurePop = GetIni("SearchCategory", "SearchFailurePop", "1", AUCTIONINI)
        SearchTimeout = GetIni("SearchCategory", "SearchTimeout", "60", AUCTIONINI)
        PanelCutMode = GetIni("SystemOption", "PanelTypeMode", "0", AUCTIONINI)
        '機能制限：システムオプション-環境設定-自動ログイン[自動ログインするを使用しない]
        Select Case EditionMode
            ' Edition 0 forces AutoLoginFlg to "0" whatever the INI holds. The user, password and
            ' combo settings below are still read for every edition.
            Case 0
                AutoLoginFlg = "0"
            Case 1
                AutoLoginFlg = GetIni("AutoLogin", "AutoLoginFlg", "0", AUCTIONINI)
            Case 2
                AutoLoginFlg = GetIni("AutoLogin", "AutoLoginFlg", "0", AUCTIONINI)
        End Select
        AutoLoginUser = GetIni("AutoLogin", "UserID", "", AUCTIONINI)
        AutoLoginPass = GetIni("AutoLogin", "PassWD", "", AUCTIONINI)
        AutoLoginCMB = GetIni("AutoLogin", "LoginCMB", "0", AUCTIONINI)
        CompletPopTimer = GetIni("SearchCategory", "CompletPopTimer", "2", AUCTIONINI)
        CancelPopTimer = GetIni("SearchCategory", "CancelPopTimer", "2", AUCTIONINI)
        ChangeStageMsg = GetIni("SearchCategory", "ChangeStageMsg", "0", AUCTIONINI)
        DateSorting = GetIni("SearchCategory", "DateSorting", "1", AUCTIONINI)
        AllSearchMsg = GetIni("SearchCategory", "AllSearchMsg", "0", AUCTIONINI)
        EscapeCancel = GetIni("SearchCategory", "EscapeCancel", "1", AUCTIONINI)
        DefaultBrowser = GetIni("Browser", "DefaultBrowser", "1", AUCTIONINI)
        AccessTimeOut = GetIni("Browser", "Timeout", "60", AUCTIONINI)
        AccessProgress = GetIni("Browser", "AccessProgress", "1", AUCTIONINI)
        ConnectType = GetIni("Browser", "ConnectType", "1", AUCTIONINI)
        StatusPrint = GetIni("Browser", "StatusPrint", "1", AUCTIONINI)
        UserAgent = GetIni("Browser", "UserAgent", "0", AUCTIONINI)
        PrintNodeLine = GetIni("TreeViewPalam", "PrintNodeLine", "1", AUCTIONINI)
        IconChgEffect = GetIni("TreeViewPalam", "IconChgEffect", "1", AUCTIONINI)
        CloseRootNode = GetIni("TreeViewPalam", "CloseRootNode", "0", AUCTIONINI)
        RightNodeAcquire = GetIni("TreeViewPalam", "RightNodeAcquire", "1", AUCTIONINI)
        DoubleNodeAcquire = GetIni("TreeViewPalam", "DoubleNodeAcquire", "1", AUCTIONINI)
        SingleNodeAcquire = GetIni("TreeViewPalam", "SingleNodeAcquire", "0", AUCTIONINI)
        EscapeNodeAcquire = GetIni("TreeViewPalam", "EscapeNodeAcquire", "0", AUCTIONINI)
        ' Colours are stored as "R,G,B" text, for example "255,255,255" for white, each with a CMB
        ' companion value read alongside.
        BackColorRGB = GetIni("TreeViewPalam", "BackColorRGB", "255,255,255", AUCTIONINI)
        BackColorCMB = GetIni("TreeViewPalam", "BackColorCMB", "163", AUCTIONINI)
        FontColorRGB = GetIni("TreeViewPalam", "FontColorRGB", "0,0,0", AUCTIONINI)
        FontColorCMB = GetIni("TreeViewPalam", "FontColorCMB", "34", AUCTIONINI)
        FontType = GetIni("TreeViewPalam", "FontType", "MS UI Gothic", AUCTIONINI)
        FontSize = GetIni("TreeViewPalam", "FontSize", "9", AUCTIONINI)
        FontBold = GetIni("TreeViewPalam", "FontBold", "False", AUCTIONINI)
        FontItalic = GetIni("TreeViewPalam", "FontItalic", "False", AUCTIONINI)
        DrawGrdLine = GetIni("ListViewPalam", "DrawGridlines", "1", AUCTIONINI)
        DrowGrdRevers = GetIni("ListViewPalam", "DrawGridreverse", "1", AUCTIONINI)
        ImgIndication = GetIni("ListViewPalam", "ImgIndication", "1", AUCTIONINI)
        ' Only edition 2 reads ImgPixel from the INI; editions 0 and 1 fix it at "50".
        Select Case EditionMode
            Case 0
                ImgPixel = "50"
            Case 1
                ImgPixel = "50"
            Case 2
                ImgPixel = GetIni("ListViewPalam", "ImgPixel", "50", AUCTIONINI)
        End Select
        DoubleWebAccess = GetIni("ListViewPalam", "DoubleWebAccess", "1", AUCTIONINI)
        IndicationCheck = GetIni("ListViewPalam", "IndicationCheck", "0", AUCTIONINI)
        ListBusyNoneIdc = GetIni("ListViewPalam", "ListBusyNoneIdc", "0", AUCTIONINI)
        PicPreview = GetIni("ListViewPalam", "PicPreview", "1", AUCTIONINI)
        ListBackColorRGB = GetIni("ListViewPalam", "ListBackColorRGB", "255,255,255", AUCTIONINI)
        ListBackColorCMB = GetIni("ListViewPalam", "ListBackColorCMB", "163", AUCTIONINI)
        ListFontColorRGB = GetIni("ListViewPalam", "ListFontColorRGB", "0,0,0", AUCTIONINI)
        ListFontColorCMB = GetIni("ListViewPalam", "ListFontColorCMB", "34", AUCTIONINI)
        ListFontType = GetIni("ListViewPalam", "ListFontType", "MS UI Gothic", AUCTIONINI)
        ListFontSize = GetIni("ListViewPalam", "ListFontSize", "9", AUCTIONINI)
        ListFontBold = GetIni("ListViewPalam", "ListFontBold", "False", AUCTIONINI)
        ListFontItalic = GetIni("ListViewPalam", "ListFontItalic", "False", AUCTIONINI)
        ListReversColRGB = GetIni("ListViewPalam", "ListReversColRGB", "239,239,239", AUCTIONINI)
        ListReversColCMB = GetIni("ListViewPalam", "ListReversColCMB", "0", AUCTIONINI)
        FormBackColorRGB = GetIni("SystemOption", "FormBackColorRGB", "224,223,227", AUCTIONINI)
        FormBackColorCMB = GetIni("SystemOption", "FormBackColorCMB", "163", AUCTIONINI)
        FormFontColorRGB = GetIni("SystemOption", "FormFontColorRGB", "0,0,0", AUCTIONINI)
        FormFontColorCMB = GetIni("SystemOption", "FormFontColorCMB", "34", AUCTIONINI)
        FormFontType = GetIni("SystemOption", "FormFontType", "MS UI Gothic", AUCTIONINI)
        FormFontSize = GetIni("SystemOption", "FormFontSize", "9", AUCTIONINI)
        FormFontBold = GetIni("SystemOption", "FormFontBold", "False", AUCTIONINI)
        FormFontItalic = GetIni("SystemOption", "FormFontItalic", "False", AUCTIONINI)
        DownLoadType = GetIni("ListViewPalam", "SynchronousMode", "1", AUCTIONINI)  '取得モードを読み込み(非同期・同期)
        SearchModeType = GetIni("SearchCategory", "SearchModeType", "0", AUCTIONINI)  '検索モードを読み込み
        SearchSpeedPlus = GetIni("SearchCategory", "SearchSpeedPlus", "0", AUCTIONINI)  '検索スピードを読み込み

        ' Widths for the fifteen list columns, each with its own default, such as 230 for Columns2
        ' and 40 for Columns12.
        Columns_S1 = GetIni("ColumnsSize", "Columns1", "75", AUCTIONINI)
        Columns_S2 = GetIni("ColumnsSize", "Columns2", "230", AUCTIONINI)
        Columns_S3 = GetIni("ColumnsSize", "Columns3", "85", AUCTIONINI)
        Columns_S4 = GetIni("ColumnsSize", "Columns4", "65", AUCTIONINI)
        Columns_S5 = GetIni("ColumnsSize", "Columns5", "85", AUCTIONINI)
        Columns_S6 = GetIni("ColumnsSize", "Columns6", "65", AUCTIONINI)
        Columns_S7 = GetIni("ColumnsSize", "Columns7", "65", AUCTIONINI)
        Columns_S8 = GetIni("ColumnsSize", "Columns8", "100", AUCTIONINI)
        Columns_S9 = GetIni("ColumnsSize", "Columns9", "65", AUCTIONINI)
        Columns_S10 = GetIni("ColumnsSize", "Columns10", "125", AUCTIONINI)
        Columns_S11 = GetIni("ColumnsSize", "Columns11", "125", AUCTIONINI)
        Columns_S12 = GetIni("ColumnsSize", "Columns12", "40", AUCTIONINI)
        Columns_S13 = GetIni("ColumnsSize", "Columns13", "110", AUCTIONINI)
        Columns_S14 = GetIni("ColumnsSize", "Columns14", "80", AUCTIONINI)
        Columns_S15 = GetIni("ColumnsSize", "Columns15", "65", AUCTIONINI)
    End Sub
End Class
