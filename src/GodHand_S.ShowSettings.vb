' Fills a settings dialog from the program's global settings and prepares the dialog's controls.
' SetMainIniProc reads setting strings from the imported modules and turns each into a checkbox
' state or a combo box index, choosing the combo box lists by EditionMode. setfonttype copies
' fonts and colours from GodHand_A's controls onto sample controls. SettingTreeViewProc,
' SettingSampleViewProc and SettingSampleListViewProc build the navigation tree and the sample
' tree and list, all sharing the nodX/nodX2/nodX3 node fields. The PanelVisibleProc_n routines
' stack every settings page at one position, so only visibility decides which page shows.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports System

Imports WindowsApplication1.mGodHAnd
Imports WindowsApplication1.mWebBuffer
Imports WindowsApplication1.mAuctionData
Imports WindowsApplication1.mAuctionMail
Imports WindowsApplication1.mCategory
Imports WindowsApplication1.mDialogCode
Imports WindowsApplication1.mGodHandTools
Imports WindowsApplication1.mGodLiteDB

Partial Public Class GodHand_S
    Inherits System.Windows.Forms.Form

#Region "ユーザー設定値を初期表示するプロシージャ"

    ''' <summary>
    ''' Copies each stored setting into its control. Most flags check their box only when the value
    ''' is exactly "1", so any other text unchecks it. Combo boxes are set by Select Case over fixed
    ''' string values, and a value not listed leaves that combo box's selection as it was. For
    ''' example, FormOpacity "30" selects index 3, while "10" changes nothing.
    ''' </summary>
    Private Sub SetMainIniProc()

        'フォームスタイル
        If (LastSizeApply = "1") Then
            ' With Option Strict Off the setting variables are compared as strings, so " 1" or
            ' "01" do not count as on.
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        'タスクアイコン
        If (TaskIconVisible = "1") Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        'ショートカットメニュー
        If (ShortCutPopup = "1") Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        '起動スタイル
        Select Case BootStyle
            ' The two boot-style boxes are set as a pair: "1" checks only CheckBox4, "2" checks
            ' only CheckBox5, and any other value clears both, so this code never checks both at
            ' once.
            Case "1"    'システムトレイ常駐
                CheckBox4.Checked = True
                CheckBox5.Checked = False
            Case "2"    'タスクバー常駐
                CheckBox4.Checked = False
                CheckBox5.Checked = True
            Case Else   '標準(デスクトップ)
                CheckBox4.Checked = False
                CheckBox5.Checked = False
        End Select

        'ステータスバー
        If (StatusBarDisp = "1") Then
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If

        '不透過度
        Select Case FormOpacity
            ' The stored opacity values are not evenly spaced (0, 5, 15, 30 … 95), so the index
            ' cannot be computed from the value; each string must match a case exactly to move the
            ' selection.
            Case "0"    '不透過しない
                ComboBox1.SelectedIndex = 0
            Case "5"    '少し不透過
                ComboBox1.SelectedIndex = 1
            Case "15"   '5%透過
                ComboBox1.SelectedIndex = 2
            Case "30"   '20%透過
                ComboBox1.SelectedIndex = 3
            Case "45"   '35%透過
                ComboBox1.SelectedIndex = 4
            Case "60"   '50%透過
                ComboBox1.SelectedIndex = 5
            Case "75"   '65%透過
                ComboBox1.SelectedIndex = 6
            Case "90"   '80%透過
                ComboBox1.SelectedIndex = 7
            Case "95"   '最大透過
                ComboBox1.SelectedIndex = 8
        End Select

        'ツールバー-システムツールバー
        If (SystemToolsBar = "1") Then
            CheckBox7.Checked = True
        Else
            CheckBox7.Checked = False
        End If

        'ツールバー-ブラウザ用ツールバー
        If (TabBrowserToolsBar = "1") Then
            CheckBox8.Checked = True
        Else
            CheckBox8.Checked = False
        End If

        '起動時に品目情報を自動取得する
        If (BootCateAcquire = "1") Then
            CheckBox16.Checked = True
        Else
            CheckBox16.Checked = False
        End If

        ' LogCnt is an Integer, and with Option Strict Off the string case labels below are
        ' compared with it as numbers, so a loaded 10 matches "10".
        Dim LogCnt As Integer
        ' EditionMode 2 keeps the designer's list and selects the entry matching LoadLogCnt. Mode
        ' 1 rebuilds the list with nine values up to "50" and always selects "50" (index 8),
        ' whatever LoadLogCnt holds. Any other mode leaves only "10" at index 0.
        If (EditionMode = 2) Then
            'ログ表示件数コンボボックスに設定値を表示
            LogCnt = LoadLogCnt
            Select Case LogCnt
                ' The log-count steps change from 5 to 10 after 50, so for example 50 maps to
                ' index 8 and 60 to index 9; the index must follow the item order in ComboBox2.
                Case "10"
                    ComboBox2.SelectedIndex = 0
                Case "15"
                    ComboBox2.SelectedIndex = 1
                Case "20"
                    ComboBox2.SelectedIndex = 2
                Case "25"
                    ComboBox2.SelectedIndex = 3
                Case "30"
                    ComboBox2.SelectedIndex = 4
                Case "35"
                    ComboBox2.SelectedIndex = 5
                Case "40"
                    ComboBox2.SelectedIndex = 6
                Case "45"
                    ComboBox2.SelectedIndex = 7
                Case "50"
                    ComboBox2.SelectedIndex = 8
                Case "60"
                    ComboBox2.SelectedIndex = 9
                Case "70"
                    ComboBox2.SelectedIndex = 10
                Case "80"
                    ComboBox2.SelectedIndex = 11
                Case "90"
                    ComboBox2.SelectedIndex = 12
                Case "100"
                    ComboBox2.SelectedIndex = 13
            End Select
        ElseIf EditionMode = 1 Then
            With ComboBox2
                .Items.Clear()
                .Items.Add("10")
                .Items.Add("15")
                .Items.Add("20")
                .Items.Add("25")
                .Items.Add("30")
                .Items.Add("35")
                .Items.Add("40")
                .Items.Add("45")
                .Items.Add("50")
                .SelectedIndex = 8
            End With
        Else
            With ComboBox2
                .Items.Clear()
                .Items.Add("10")
                .SelectedIndex = 0
            End With
        End If

        'ショートカットメニュー-解約ポイント
        If (CancelAvailable = "1") Then
            CheckBox9.Checked = True
        Else
            CheckBox9.Checked = False
        End If
        '自動履歴更新
        If (SearchAllEnabled = "1") Then
            CheckBox10.Checked = True
        Else
            CheckBox10.Checked = False
        End If
        '自動更新の時はステータス表示をおこなわない
        If (SearchStatus = "1") Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
        '履歴更新失敗通知
        If (SearchFailurePop = "0") Then
            ' This flag and the two after it are inverted: the box is checked when the stored
            ' value is "0" and unchecked for anything else, including "1".
            CheckBox12.Checked = True
        Else
            CheckBox12.Checked = False
        End If
        '終了した品目をポップアップでお知らせ
        If (SearchEndPop = "0") Then
            CheckBox13.Checked = True
        Else
            CheckBox13.Checked = False
        End If
        '解約ポイントが近い場合ポップアップでお知らせ
        If (SearchCancelPop = "0") Then
            CheckBox14.Checked = True
        Else
            CheckBox14.Checked = False
        End If

        '自動的にログインする
        If (AutoLoginFlg = "1") Then
            CheckBox22.Checked = True
            ' The auto-login combo box is set only when auto-login is on, and its index comes from
            ' Val(AutoLoginCMB); non-numeric text gives 0. An index outside the list's range
            ' raises ArgumentOutOfRangeException, so the stored number must fit ComboBox3's items.
            ComboBox3.SelectedIndex = Val(AutoLoginCMB)
        Else
            CheckBox22.Checked = False
        End If

        'タイムアウト(秒)
        Select Case SearchTimeout
            ' The timeout values run from 10 to 100 in steps of 10, so index = value / 10 − 1; for
            ' example "40" gives 10 / 40 … that is 40 / 10 − 1 = 3.
            Case "10"
                ComboBox4.SelectedIndex = 0
            Case "20"
                ComboBox4.SelectedIndex = 1
            Case "30"
                ComboBox4.SelectedIndex = 2
            Case "40"
                ComboBox4.SelectedIndex = 3
            Case "50"
                ComboBox4.SelectedIndex = 4
            Case "60"
                ComboBox4.SelectedIndex = 5
            Case "70"
                ComboBox4.SelectedIndex = 6
            Case "80"
                ComboBox4.SelectedIndex = 7
            Case "90"
                ComboBox4.SelectedIndex = 8
            Case "100"
                ComboBox4.SelectedIndex = 9
        End Select

        'メニュー-終了ポップアップの秒数
        Select Case CompletPopTimer
            ' The pop-up seconds run from 1 to 10, so index = value − 1; for example "5" selects
            ' index 4. Values outside 1–10 leave the selection unchanged.
            Case "1"
                ComboBox5.SelectedIndex = 0
            Case "2"
                ComboBox5.SelectedIndex = 1
            Case "3"
                ComboBox5.SelectedIndex = 2
            Case "4"
                ComboBox5.SelectedIndex = 3
            Case "5"
                ComboBox5.SelectedIndex = 4
            Case "6"
                ComboBox5.SelectedIndex = 5
            Case "7"
                ComboBox5.SelectedIndex = 6
            Case "8"
                ComboBox5.SelectedIndex = 7
            Case "9"
                ComboBox5.SelectedIndex = 8
            Case "10"
                ComboBox5.SelectedIndex = 9
        End Select

        '解約ポイントが近い場合ポップアップの秒数
        Select Case CancelPopTimer
            ' This uses the same 1–10 to index 0–9 mapping as the completion pop-up timer, so "10"
            ' selects index 9.
            Case "1"
                ComboBox6.SelectedIndex = 0
            Case "2"
                ComboBox6.SelectedIndex = 1
            Case "3"
                ComboBox6.SelectedIndex = 2
            Case "4"
                ComboBox6.SelectedIndex = 3
            Case "5"
                ComboBox6.SelectedIndex = 4
            Case "6"
                ComboBox6.SelectedIndex = 5
            Case "7"
                ComboBox6.SelectedIndex = 6
            Case "8"
                ComboBox6.SelectedIndex = 7
            Case "9"
                ComboBox6.SelectedIndex = 8
            Case "10"
                ComboBox6.SelectedIndex = 9
        End Select

        '次の段階に行くか確認する
        If (ChangeStageMsg = "1") Then
            CheckBox15.Checked = True
        Else
            CheckBox15.Checked = False
        End If
        '開始日時の降順で表示する
        If (DateSorting = "1") Then
            CheckBox17.Checked = True
        Else
            CheckBox17.Checked = False
        End If
        '全品種の一括収集を行うか確認する
        If (AllSearchMsg = "1") Then
            CheckBox18.Checked = True
        Else
            CheckBox18.Checked = False
        End If
        'Escキーで終了
        If (EscapeCancel = "1") Then
            CheckBox19.Checked = True
        Else
            CheckBox19.Checked = False
        End If

        'デフォルトWEBブラウザ
        ComboBox7.SelectedIndex = Val(DefaultBrowser)

        'ログイン時に「接続中」という表示が何秒続いたらアクセス中とみなすか
        Select Case AccessTimeOut
            ' The same 10–100 to index 0–9 mapping as the search timeout applies here; for example
            ' "100" selects index 9.
            Case "10"
                ComboBox8.SelectedIndex = 0
            Case "20"
                ComboBox8.SelectedIndex = 1
            Case "30"
                ComboBox8.SelectedIndex = 2
            Case "40"
                ComboBox8.SelectedIndex = 3
            Case "50"
                ComboBox8.SelectedIndex = 4
            Case "60"
                ComboBox8.SelectedIndex = 5
            Case "70"
                ComboBox8.SelectedIndex = 6
            Case "80"
                ComboBox8.SelectedIndex = 7
            Case "90"
                ComboBox8.SelectedIndex = 8
            Case "100"
                ComboBox8.SelectedIndex = 9
        End Select

        'アクセス方式
        ComboBox9.SelectedIndex = Val(ConnectType)

        'WEBアクセスのトップ画面URL
        TextBox1.Text = FirstAccessURL

        'アクセス中にタスクバーにブラウザの状況を表示する
        If (AccessProgress = "1") Then
            CheckBox20.Checked = True
        Else
            CheckBox20.Checked = False
        End If

        'WEBブラウザ上でステータスバー表示をおこなう
        If (StatusPrint = "1") Then
            CheckBox21.Checked = True
        Else
            CheckBox21.Checked = False
        End If

        'ブラウザにタブ表示する文字
        ComboBox10.SelectedIndex = Val(BrowserTabText)

        'UserAgent文字列を偽造する
        If (UserAgent = "1") Then
            CheckBox23.Checked = True
        Else
            CheckBox23.Checked = False
        End If

        'ツリービューアイコン設定
        TreeViewIcon = GetIni("SystemOption", "TreeIcon", "", AUCTIONINI)
        ' Unlike the other settings, the tree icon value is read again from the ini file here
        ' instead of from an already loaded global. The stored number is 1-based, so "3" selects
        ' index 2.
        ComboBox11.SelectedIndex = Val(TreeViewIcon) - 1

        'ノードに罫線を表示
        If (PrintNodeLine = "1") Then
            CheckBox28.Checked = True
        Else
            CheckBox28.Checked = False
        End If

        'インジケータ表示
        If (IconChgEffect = "1") Then
            CheckBox29.Checked = True
        Else
            CheckBox29.Checked = False
        End If

        'ルートノード展開時に他を閉じる
        If (CloseRootNode = "1") Then
            CheckBox24.Checked = True
        Else
            CheckBox24.Checked = False
        End If

        '右クリックで情報取得
        If (RightNodeAcquire = "1") Then
            CheckBox25.Checked = True
        Else
            CheckBox25.Checked = False
        End If

        'ドラブルクリックで情報取得
        If (DoubleNodeAcquire = "1") Then
            CheckBox26.Checked = True
        Else
            CheckBox26.Checked = False
        End If

        'クリックで情報取得
        If (SingleNodeAcquire = "1") Then
            CheckBox27.Checked = True
        Else
            CheckBox27.Checked = False
        End If

        'ESCキーで情報取得を中止
        If (EscapeNodeAcquire = "1") Then
            CheckBox30.Checked = True
        Else
            CheckBox30.Checked = False
        End If

        '縞模様
        If (DrawGrdLine = "1") Then
            CheckBox31.Checked = True
        Else
            CheckBox31.Checked = False
        End If
        '反映
        If (DrowGrdRevers = "1") Then
            CheckBox32.Checked = True
        Else
            CheckBox32.Checked = False
        End If

        '２重に同じページを取得する
        If (DoubleWebAccess = "1") Then
            CheckBox33.Checked = True
        Else
            CheckBox33.Checked = False
        End If

        '状況表示
        If (IndicationCheck = "1") Then
            CheckBox34.Checked = True
        Else
            CheckBox34.Checked = False
        End If

        '画像表示
        If (ImgIndication = "1") Then
            CheckBox35.Checked = True
        Else
            CheckBox35.Checked = False
        End If
        ' Keeps the image-display flag as loaded, separately from CheckBox35, which the user may
        ' change afterwards.
        FirstPicUse = ImgIndication

        ' Only EditionMode 2 offers a choice of image size, in steps of 25 (index = value / 25 −
        ' 1, so "75" gives 2). Other modes reduce the list to the single entry "50".
        If (EditionMode = 2) Then
            '表示する画像の大きさ
            Select Case ImgPixel
                Case "25"
                    ComboBox12.SelectedIndex = 0
                Case "50"
                    ComboBox12.SelectedIndex = 1
                Case "75"
                    ComboBox12.SelectedIndex = 2
                Case "100"
                    ComboBox12.SelectedIndex = 3
            End Select
        Else
            With ComboBox12
                .Items.Clear()
                .Items.Add("50")
                .SelectedIndex = 0
            End With
        End If
        ' FirstPicSize takes ImgPixel as loaded even in modes where ComboBox12 shows only "50", so
        ' the two can differ.
        FirstPicSize = ImgPixel

        '一覧表を空にして作成
        If (ListBusyNoneIdc = "1") Then
            CheckBox36.Checked = True
        Else
            CheckBox36.Checked = False
        End If

        'ポップアップで画像プレビュー表示する
        If (PicPreview = "1") Then
            CheckBox37.Checked = True
        Else
            CheckBox37.Checked = False
        End If

        'ユーザー登録品目のダウンロード方式
        ComboBox13.SelectedIndex = Val(DownLoadType)

        '検索モード
        ComboBox14.SelectedIndex = Val(SearchModeType)

    End Sub

#End Region

#Region "フォント設定を初期表示するプロシージャ"

    ''' <summary>
    ''' Shows the current appearance of GodHand_A's controls in the sample controls. The sample text
    ''' labels take each font, and TreeView2 and ListView1 also take the back and fore colours.
    ''' Reading GodHand_A's controls here depends on that form's controls already holding the user's
    ''' fonts.
    ''' </summary>
    Private Sub setfonttype()

        'TreeView用サンプル
        Label23.Text = "AaBbCcXxYyZz"
        Label23.Font = GodHand_A.TreeView1.Font

        TreeView2.Font = GodHand_A.TreeView1.Font
        TreeView2.BackColor = GodHand_A.TreeView1.BackColor
        TreeView2.ForeColor = GodHand_A.TreeView1.ForeColor

        'ListView用サンプル
        Label30.Text = "AaBbCcXxYyZz"
        Label30.Font = GodHand_A.ListView1.Font

        ListView1.Font = GodHand_A.ListView1.Font
        ListView1.BackColor = GodHand_A.ListView1.BackColor
        ListView1.ForeColor = GodHand_A.ListView1.ForeColor

        'GodHand_A含むソフト全体のフォントが対象
        Label37.Text = "AaBbCcXxYyZz"
        Label37.Font = GodHand_A.Font

    End Sub

#End Region

#Region "パネルの可視フラグによって自身のVisibleプロパティを設定するプロシージャ"

    ''' <summary>
    ''' Every PanelVisibleProc_n places its panel at Top 34, Left 258, so all pages occupy the same
    ''' area beside the navigation tree. Showing one page relies on the caller hiding the others
    ''' through their own procedures.
    ''' </summary>
    Private Sub PanelVisibleProc_1(ByVal VisibleFlg As Boolean)

        Panel1.Top = 34
        Panel1.Left = 258
        Panel1.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_2(ByVal VisibleFlg As Boolean)

        Panel2.Top = 34
        Panel2.Left = 258
        Panel2.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_3(ByVal VisibleFlg As Boolean)

        Panel3.Top = 34
        Panel3.Left = 258
        Panel3.Visible = VisibleFlg

        ' Keeps the auto-login combo box enabled only while its checkbox is checked. This is
        ' refreshed each time panel 3 is shown or hidden.
        ComboBox3.Enabled = CheckBox22.Checked

    End Sub

    Private Sub PanelVisibleProc_4(ByVal VisibleFlg As Boolean)

        Panel4.Top = 34
        Panel4.Left = 258
        Panel4.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_5(ByVal VisibleFlg As Boolean)

        Panel5.Top = 34
        Panel5.Left = 258
        Panel5.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_6(ByVal VisibleFlg As Boolean)

        Panel6.Top = 34
        Panel6.Left = 258
        Panel6.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_7(ByVal VisibleFlg As Boolean)

        Panel7.Top = 34
        Panel7.Left = 258
        Panel7.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_8(ByVal VisibleFlg As Boolean)

        Panel8.Top = 34
        Panel8.Left = 258
        Panel8.Visible = VisibleFlg

    End Sub

    Private Sub PanelVisibleProc_9(ByVal VisibleFlg As Boolean)

        Panel9.Top = 34
        Panel9.Left = 258
        Panel9.Visible = VisibleFlg

    End Sub

#End Region

#Region "ツリービューを定義するプロシージャ"

    ''' <summary>
    ''' Builds the settings navigation tree with string keys "1" to "15". nodX holds the current
    ''' root and nodX2 the child just added, and both fields are overwritten for each section. Each
    ''' section uses one image index for its root and its children, for example 5 for the auction
    ''' pages.
    ''' </summary>
    Private Sub SettingTreeViewProc()

        'アイコン表示の設定に使用するアイコンリストを設定
        TreeView1.ImageList = TreeIcons

        '環境
        nodX = TreeView1.Nodes.Add("1", "環境")
        nodX.ImageIndex = 1
        nodX.SelectedImageIndex = 1

        '環境-全般
        nodX2 = nodX.Nodes.Add("2", "全般")
        nodX2.ImageIndex = 1
        nodX2.SelectedImageIndex = 1

        ' Only the first root is expanded; the other sections start collapsed.
        nodX.Expand()

        'オークション
        nodX = TreeView1.Nodes.Add("3", "オークション")
        nodX.ImageIndex = 5
        nodX.SelectedImageIndex = 5

        'オークション-全般
        nodX2 = nodX.Nodes.Add("4", "全般")
        nodX2.ImageIndex = 5
        nodX2.SelectedImageIndex = 5

        'オークション-詳細設定
        nodX2 = nodX.Nodes.Add("5", "詳細設定")
        nodX2.ImageIndex = 5
        nodX2.SelectedImageIndex = 5

        'WEBブラウザ
        nodX = TreeView1.Nodes.Add("6", "WEBブラウザ")
        nodX.ImageIndex = 2
        nodX.SelectedImageIndex = 2

        'WEBブラウザ-全般
        nodX2 = nodX.Nodes.Add("7", "全般")
        nodX2.ImageIndex = 2
        nodX2.SelectedImageIndex = 2

        'カテゴリビュー
        nodX = TreeView1.Nodes.Add("8", "カテゴリビュー")
        nodX.ImageIndex = 3
        nodX.SelectedImageIndex = 3

        'カテゴリビュー-全般
        nodX2 = nodX.Nodes.Add("9", "全般")
        nodX2.ImageIndex = 3
        nodX2.SelectedImageIndex = 3

        '無料版ではなければ
        If EditionMode > 0 Then
            ' Keys "10" and "13", the font and colour pages, exist only when EditionMode is above
            ' 0, so in mode 0 the tree has no node for those pages.
            nodX2 = nodX.Nodes.Add("10", "フォントおよび色")
            nodX2.ImageIndex = 3
            nodX2.SelectedImageIndex = 3
        End If

        'リストビュー
        nodX = TreeView1.Nodes.Add("11", "リストビュー")
        nodX.ImageIndex = 4
        nodX.SelectedImageIndex = 4

        'リストビュー-全般
        nodX2 = nodX.Nodes.Add("12", "全般")
        nodX2.ImageIndex = 4
        nodX2.SelectedImageIndex = 4

        '無料版ではなければ
        If EditionMode > 0 Then
            nodX2 = nodX.Nodes.Add("13", "フォントおよび色")
            nodX2.ImageIndex = 4
            nodX2.SelectedImageIndex = 4
        End If

        'ツール設定
        nodX = TreeView1.Nodes.Add("14", "ツール設定")
        nodX.ImageIndex = 6
        nodX.SelectedImageIndex = 6

        'ツール設定-全般
        nodX2 = nodX.Nodes.Add("15", "全般")
        nodX2.ImageIndex = 6
        nodX2.SelectedImageIndex = 6

    End Sub

#End Region

#Region "サンプル用ツリービューを定義するプロシージャ"

    ''' <summary>
    ''' Builds the preview tree used on the font and colour pages, drawing images from SampleIcon.
    ''' The root and the Sample nodes all share the key "r"; a TreeNodeCollection accepts duplicate
    ''' keys, and a lookup by key returns the first match.
    ''' </summary>
    Private Sub SettingSampleViewProc()

        'アイコン表示の設定に使用するアイコンリストを設定
        TreeView2.ImageList = SampleIcon

        'フォントと色の設定
        nodX = TreeView2.Nodes.Add("r", "フォントと色の設定")
        nodX.ImageIndex = 5
        nodX.SelectedImageIndex = 5

        'フォントサンプル1
        nodX2 = nodX.Nodes.Add("r", "Sample１")
        nodX2.ImageIndex = 0
        nodX2.SelectedImageIndex = 0
        'フォントサンプル1-ノード1
        nodX3 = nodX2.Nodes.Add("サンプル１")
        nodX3.ImageIndex = 1
        nodX3.SelectedImageIndex = 1


        'フォントサンプル2
        nodX2 = nodX.Nodes.Add("r", "Sample２")
        nodX2.ImageIndex = 2
        nodX2.SelectedImageIndex = 2
        'フォントサンプル2-ノード1
        nodX3 = nodX2.Nodes.Add("サンプル２")
        nodX3.ImageIndex = 3
        nodX3.SelectedImageIndex = 3


        'フォントサンプル3
        nodX2 = nodX.Nodes.Add("r", "Sample３")
        nodX2.ImageIndex = 4
        nodX2.SelectedImageIndex = 4


        ' Only the root is expanded, so the Sample nodes show with their own children collapsed.
        nodX.Expand()

    End Sub

#End Region

#Region "サンプル用リストビューを定義するプロシージャ"

    ''' <summary>
    ''' Rebuilds the preview list from nothing, with fixed columns and three rows. Clear empties the
    ''' items, so the Items(0) to Items(2) references below point to the rows just added in order.
    ''' Each row takes image index 0.
    ''' </summary>
    Private Sub SettingSampleListViewProc()

        With ListView1
            .View = System.Windows.Forms.View.Details

            '全項目クリア
            .Clear()
            .Columns.Clear()

            .Columns.Add("No", 45, HorizontalAlignment.Left)
            .Columns.Add("Sample１", 80, HorizontalAlignment.Left)
            .Columns.Add("Sample２", 80, HorizontalAlignment.Left)
            .Columns.Add("Sample３", 80, HorizontalAlignment.Left)

            .Items.Add("1", 0)
            .Items(0).SubItems.Add("Data1-1")
            .Items(0).SubItems.Add("データ1-2")
            .Items(0).SubItems.Add("でーた1-3")

            .Items.Add("2", 0)
            .Items(1).SubItems.Add("Data2-1")
            .Items(1).SubItems.Add("データ2-2")
            .Items(1).SubItems.Add("でーた2-3")

            .Items.Add("3", 0)
            .Items(2).SubItems.Add("Data3-1")
            .Items(2).SubItems.Add("データ3-2")
            .Items(2).SubItems.Add("でーた3-3")

        End With

    End Sub

#End Region

#Region "フォームサイズを設定するプロシージャ"

    Private Sub SetFormSize()

        ' The form size is fixed at 732 × 336 pixels, which SetFormPoint then uses to centre it.
        Me.Width = 732
        Me.Height = 336

    End Sub

#End Region

#Region "フォームの位置を設定するプロシージャ"

    ''' <summary>
    ''' Centres the form using only the primary screen's working area size, which leaves out the
    ''' space the taskbar takes.
    ''' </summary>
    Private Sub SetFormPoint()

        Dim ScreenRect As Rectangle

        'プライマリスクリーンの作業領域を取得
        ScreenRect = Screen.PrimaryScreen.WorkingArea

        'Windows下部のタスクバー高さを考慮してフォームが真ん中に表示されるよう座標を設定する
        Me.Left = (ScreenRect.Width - Me.Width) / 2
        ' With a 1920 × 1040 working area, Left = (1920 − 732) / 2 = 594 and Top = (1040 − 336) /
        ' 2 = 352. The "/" gives a Double, which Option Strict Off converts to Integer with
        ' banker's rounding.
        Me.Top = (ScreenRect.Height - Me.Height) / 2

    End Sub

#End Region

    '--------------------------------------------------------------------------------
    '   閉じるをクリック
    '--------------------------------------------------------------------------------
    Private Sub ToolStripButton1_Click( _
                                        ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs _
                                        ) Handles ToolStripButton1.Click

        ' Closes the dialog without any other step in this handler.
        Me.Close()

    End Sub

    '--------------------------------------------------------------------------------
    '   マウスが乗ったノードを選択状態にする
    '--------------------------------------------------------------------------------
    Private Sub TreeView1_MouseDown( _
                                    ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs _
                                    ) Handles TreeView1.MouseDown

        ' GetNodeAt returns Nothing when the click is not on a node, so clicking empty space
        ' clears the selection.
        TreeView1.SelectedNode = TreeView1.GetNodeAt(e.X, e.Y)

    End Sub

    '--------------------------------------------------------------------------------
    '   マウスが乗ったノードにフォーカスを取得する
    '--------------------------------------------------------------------------------
    Private Sub TreeView1_MouseMove( _
                                    ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs _
                                    ) Handles TreeView1.MouseMove

        ' Moves focus to TreeView1 when the mouse passes over it, but only while this form is the
        ' active window, so hovering does not take focus away from other windows.
        Dim hAC     As IntPtr
        Dim NewNode As New System.Windows.Forms.TreeNode

        'アクティブウィンドウを取得
        hAC = GetActiveWindow()

        ' Compares this form's window handle with the handle returned by GetActiveWindow; the
        ' focus change happens only when they match.
        If Me.Handle = hAC Then

            'このフォームのTreeViewにフォーカスを移す
            TreeView1.Focus()

            NewNode = TreeView1.GetNodeAt(e.X, e.Y)

        End If

    End Sub

End Class
