' Declares the fields of a Windows Forms form: a menu bar, two tool strips, a tree view and a list
' view in split containers, a tab control hosting a web browser, a status strip with a progress
' bar, three context menus and two image lists. Alongside the controls it holds path strings,
' Boolean mode flags, tree node references and index values that the form's code shares between
' event handlers. Controls are declared WithEvents, so any Handles clause in the class can attach
' to their events. Option Explicit On makes every variable need a declaration before use, so a
' misspelled name is a compile error instead of a new variable.
Option Explicit On

Imports System.Net
Imports System.Web

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GodHand_A : Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields can be reassigned at run time, and Handles clauses then follow the new
    ''' instance; setting one to Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Japanese-named menu item fields are ordinary identifiers; VB accepts them as they stand, and
    ''' renaming one means renaming every Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents 取得済みカテゴリのリセットRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowwoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ToolStripContainer1 and the two SplitContainers give resizable panels, and each
    ''' SplitContainer divides its area into Panel1 and Panel2 with a movable splitter.
    ''' </summary>
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Text typed into ToolStripComboBox1 need not match any of its Items, so code reading Text may
    ''' get a value that is not in the list.
    ''' </summary>
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' ToolStripProgressBar1 throws ArgumentOutOfRangeException if Value is set outside Minimum to
    ''' Maximum, which default to 0 and 100.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' TabPage1 and WebBrowser1 are a single tab and browser declared at design time, separate from
    ''' the MyWebBrowser array below.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' ImageList images are addressed by index or key, so reordering ImageList1 or ImageList2
    ''' shifts every ImageIndex that points into them.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中の項目をブラウザで開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプを開くHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ショートカットリファレンスToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Jikkou, ListMenu and TabMenu are separate ContextMenuStrip instances, each with its own
    ''' items.
    ''' </summary>
    Friend WithEvents Jikkou As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents カテゴリ内の全商品を取得SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 条件を指定して検索KToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 過去の検索履歴から検索RToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カテゴリを開くOToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カテゴリを閉じるCToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 選択中の項目をブラウザで開くOToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents チェックした項目をブラウザで開くFToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetExplorerで開くEToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents チェックCToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中の項目にチェックを入れるCToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全ての項目にチェックを入れるAToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全ての項目のチェックを解除するDToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中のリストを削除するDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents チェックされたリストを削除するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全てのリストを削除するAToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リストデータの保存PToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中の項目を新しいタブで開くNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The trailing 1 marks a second, distinct menu item field; the two share a name stem but are
    ''' separate controls with separate Click events.
    ''' </summary>
    Friend WithEvents 選択中の項目を新しいタブで開くNToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TabMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents タブを閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アクティブなタブ以外を閉じるAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新しいタブToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 縦に分割するHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横に分割するWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    '複数WebBrowserコンポーネントの配列   
    Private MyWebBrowser() As ExWebBrowser

    ''' <summary>
    ''' Starts as Nothing, so any code reading it must check for Nothing before the first
    ''' assignment.
    ''' </summary>
    Private lastListViewItem As ListViewItem


    ''' <summary>
    ''' The comparer type is nested inside GodHand_A itself, so its full name carries the form's
    ''' name.
    ''' </summary>
    Private listViewItemSorter As GodHand_A.ListViewItemComparer

    ''' <summary>
    ''' Class-level Booleans start as False until assigned, and so do the other flags declared here.
    ''' </summary>
    Private FirstFlg As Boolean
    'このゴッドハンドＡ独自の初期設定
    Dim INETFILEPATH As String
    ''' <summary>
    ''' A class-level Dim declares a Private field, so these strings are visible only inside the
    ''' form and start as Nothing rather than an empty string.
    ''' </summary>
    Dim INETRIREKI As String
    Dim AUCTIONINI As String

    ''' <summary>
    ''' Like the paths above, this stays Nothing until code assigns it.
    ''' </summary>
    Dim XMLFILEPATH As String

    'ゴッドハンドＡプレビュー用
    Dim INETPREVIEW As String
    ''' <summary>
    ''' A Nothing string and an empty string differ for methods such as String.Length, though VB's =
    ''' operator treats them as equal.
    ''' </summary>
    Dim INETUSERID As String

    '環境変数
    Dim INETDLLPATH As String


    'ゴッドハンドA独自の設定
    '検索画面に目的外のフレームを除去する
    '1:フレームを外します。デフォルトは除去します。
    Private StatusHoseiFlg As Boolean
    ''' <summary>
    ''' With the flag above, these three Booleans all start False.
    ''' </summary>
    Private MainToolHoseiFlg As Boolean
    Private TabToolHoseiFlg As Boolean

    'サムネイル画像一覧の保存先
    Private INETTHUMBNAIL As String
    
    'タブストリップで使用する変数
    '現在クリックしているタブおよびリストビューのインデックスを保存
    Dim blnMouseDown As Boolean
    ''' <summary>
    ''' Integer fields default to 0, which is also the first valid index of a ListView or
    ''' TabControl, so 0 alone cannot mark "nothing chosen".
    ''' </summary>
    Dim GlobalMouseIndex As Integer

    'WEBブラウザの最大ページ取得用

    ' カテゴリーアイテムの数をカウントするための変数

    'TreeView1用の変数
    Private nodX As TreeNode
    ''' <summary>
    ''' All three TreeNode fields start as Nothing and only point to nodes after code assigns them.
    ''' </summary>
    Private nodX2 As TreeNode
    Private nodX3 As TreeNode

    ''' <summary>
    ''' Starts False like the other class-level flags.
    ''' </summary>
    Private ListChkFlg As Boolean
    'URLを指定する文字列  
    Private GlobalAccessUrl As String

    'ノードをクリックしたときのチェックボックスをクリアするための対策
    'フラグ用の変数（デフォルトはFalseとする）
    Private NodeCheckFlg As Boolean

    ''' <summary>
    ''' Starts at 0, the same value as a first index.
    ''' </summary>
    Private GetIndex As Integer

    'ヘルプファイルのパスをいれておく（元々在る↓を使用しないようにする
    Dim HELPFILEPATH_BUY As String
    'ヘルプファイル読み込み用兼初回アクセス時事業部ページ動作判定は行わない為にパラメータ指定。
    Dim HELPFILEPATH As String

    '新しいWindowで開く用のフラグ
    Dim NewWindowFlg As Boolean

    'プレビュー表示用
    'ブラウザウィンドウ上での画像プレビュー
    Dim PicturePreview As Boolean

    'ブラウザウィンドウ上でのサムネイル一覧表示
    Dim ThumbPreview As Boolean

    'ブラウザウィンドウ上でのCSVデータプレビュー
    Dim CsvPreviewFlg As Boolean

    'listView1用の変数　yahooモード時に使用する

End Class
