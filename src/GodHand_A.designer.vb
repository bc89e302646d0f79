Partial Class GodHand_A
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GodHand_A))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.取得済みカテゴリのリセットRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowwoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中の項目をブラウザで開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.チェックした項目をブラウザで開くFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetExplorerで開くEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.チェックCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中の項目にチェックを入れるCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全ての項目にチェックを入れるAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全ての項目のチェックを解除するDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中のリストを削除するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.チェックされたリストを削除するKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全てのリストを削除するAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.リストデータの保存PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.画像一覧TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YahooオークションToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.マイオークションMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入札中IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.出品中PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ウォッチリストWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.落札分BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.出品終了分EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ログイン設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.実行BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カテゴリ内の全商品を取得ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件を指定して検索KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.過去の検索履歴から検索RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.検索モードを指定MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.標準検索HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.簡易検索KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.神速モードで検索神速GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.検索結果取得モードMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Yahooオークション標準HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.残り時間が短い順BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.残り時間が長い順CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.現在価格が安い順DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.現在価格が高い順EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入札件数が少ない順FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入札件数が多い順GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.カテゴリを開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カテゴリを閉じるCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ブラウザBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.戻るRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進むFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中止CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.更新PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.検索サイトKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ホームHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.履歴の削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.オプションOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デスクトップショートカットを作成DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.システム設定OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプを開くHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ショートカットリファレンスToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.製品版の購入BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.横に分割するWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.縦に分割するHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Jikkou = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.カテゴリ内の全商品を取得SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件を指定して検索KToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.過去の検索履歴から検索RToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.検索モードを指定MToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.標準モードで検索HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.簡易モードで検索KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.神速モードで検索神速GToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.検索の順序を指定JToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Yahooオークション標準AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.残り時間が短い順BToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.残り時間が長い順CToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.現在価格が安い順DToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.現在価格が高い順EToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.入札件数が少ない順FToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.入札件数が多い順GToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.カテゴリを開くOToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.カテゴリを閉じるCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator()
        Me.カテゴリアイコン変更IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カテゴリブックAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カテゴリBook１BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カテゴリブックCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダそのToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ドアEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.へんな昆虫FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ニコちゃんGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.地球HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ＲＳＳIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.レイヤJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ショッピングカートKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.豆電球LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.地球ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.選択中の項目をブラウザで開くOToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.チェックした項目をブラウザで開くFToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetExplorerで開くEToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.チェックCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中の項目にチェックを入れるCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全ての項目にチェックを入れるAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全ての項目のチェックを解除するDToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中のリストを削除するDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.チェックされたリストを削除するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全てのリストを削除するAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.リストデータの保存PToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.サムネイル画像一覧TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.タブを閉じるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.右のタブへRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左のタブへLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.新しいタブToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TaskBarMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Windowを最大化するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Windowを最小化するWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.BookMenu1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu2 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu3 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu4 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu5 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu6 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu7 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu8 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu9 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu10 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu11 = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu12 = New System.Windows.Forms.ImageList(Me.components)
        Me.AuctionPic = New System.Windows.Forms.ImageList(Me.components)
        Me.BookMenu13 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Jikkou.SuspendLayout()
        Me.ListMenu.SuspendLayout()
        Me.TabMenu.SuspendLayout()
        Me.TaskBarMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.ToolStripMenuItem3, Me.YahooオークションToolStripMenuItem, Me.実行BToolStripMenuItem, Me.ブラウザBToolStripMenuItem, Me.ツールTToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1001, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.取得済みカテゴリのリセットRToolStripMenuItem, Me.ToolStripMenuItem2, Me.WindowwoToolStripMenuItem, Me.ToolStripMenuItem1, Me.終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Image = My.Resources.Resources.fol_cl_y
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '取得済みカテゴリのリセットRToolStripMenuItem
        '
        Me.取得済みカテゴリのリセットRToolStripMenuItem.Image = My.Resources.Resources.item_add_down
        Me.取得済みカテゴリのリセットRToolStripMenuItem.Name = "取得済みカテゴリのリセットRToolStripMenuItem"
        Me.取得済みカテゴリのリセットRToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.取得済みカテゴリのリセットRToolStripMenuItem.Text = "取得済みカテゴリのリセット(&R)"
        Me.取得済みカテゴリのリセットRToolStripMenuItem.ToolTipText = "カテゴリリストを初期状態に戻します"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.win_resize_max
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem2.Text = "Windowを最大化する(&I)"
        Me.ToolStripMenuItem2.ToolTipText = "ウィンドウを最大化します"
        '
        'WindowwoToolStripMenuItem
        '
        Me.WindowwoToolStripMenuItem.Image = My.Resources.Resources.win_resize_min
        Me.WindowwoToolStripMenuItem.Name = "WindowwoToolStripMenuItem"
        Me.WindowwoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WindowwoToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.WindowwoToolStripMenuItem.Text = "Windowを最小化する(&W)"
        Me.WindowwoToolStripMenuItem.ToolTipText = "ウィンドウを最小化します"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(225, 6)
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Image = My.Resources.Resources._16_em_cross
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        Me.終了XToolStripMenuItem.ToolTipText = "【神の手 Auction】を終了します"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中の項目をブラウザで開くOToolStripMenuItem, Me.選択中の項目を新しいタブで開くNToolStripMenuItem1, Me.チェックした項目をブラウザで開くFToolStripMenuItem, Me.InternetExplorerで開くEToolStripMenuItem, Me.ToolStripMenuItem6, Me.チェックCToolStripMenuItem, Me.削除DToolStripMenuItem, Me.ToolStripMenuItem16, Me.リストデータの保存PToolStripMenuItem, Me.画像一覧TToolStripMenuItem})
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.edit_16
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripMenuItem3.Text = "編集(&E)"
        '
        '選択中の項目をブラウザで開くOToolStripMenuItem
        '
        Me.選択中の項目をブラウザで開くOToolStripMenuItem.Image = My.Resources.Resources.win_new_b
        Me.選択中の項目をブラウザで開くOToolStripMenuItem.Name = "選択中の項目をブラウザで開くOToolStripMenuItem"
        Me.選択中の項目をブラウザで開くOToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.選択中の項目をブラウザで開くOToolStripMenuItem.Text = "選択中の項目をブラウザで開く(&O)"
        Me.選択中の項目をブラウザで開くOToolStripMenuItem.ToolTipText = "選択中の項目を現在のページに表示します"
        '
        '選択中の項目を新しいタブで開くNToolStripMenuItem1
        '
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem1.Image = My.Resources.Resources.tab_many_new_b
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem1.Name = "選択中の項目を新しいタブで開くNToolStripMenuItem1"
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem1.Text = "選択中の項目を新しいタブで開く(&N)"
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem1.ToolTipText = "選択中の項目を新しいページに表示します"
        '
        'チェックした項目をブラウザで開くFToolStripMenuItem
        '
        Me.チェックした項目をブラウザで開くFToolStripMenuItem.Image = My.Resources.Resources.win_many_bl
        Me.チェックした項目をブラウザで開くFToolStripMenuItem.Name = "チェックした項目をブラウザで開くFToolStripMenuItem"
        Me.チェックした項目をブラウザで開くFToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.チェックした項目をブラウザで開くFToolStripMenuItem.Text = "チェックした項目をブラウザで開く(&F)"
        Me.チェックした項目をブラウザで開くFToolStripMenuItem.ToolTipText = "チェックされた複数の項目を一括で新しいページに表示します"
        Me.チェックした項目をブラウザで開くFToolStripMenuItem.Visible = False
        '
        'InternetExplorerで開くEToolStripMenuItem
        '
        Me.InternetExplorerで開くEToolStripMenuItem.Image = My.Resources.Resources.world
        Me.InternetExplorerで開くEToolStripMenuItem.Name = "InternetExplorerで開くEToolStripMenuItem"
        Me.InternetExplorerで開くEToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.InternetExplorerで開くEToolStripMenuItem.Text = "規定のブラウザで開く(&E)"
        Me.InternetExplorerで開くEToolStripMenuItem.ToolTipText = "選択中の項目を規定のブラウザで表示します"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(238, 6)
        '
        'チェックCToolStripMenuItem
        '
        Me.チェックCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中の項目にチェックを入れるCToolStripMenuItem, Me.全ての項目にチェックを入れるAToolStripMenuItem, Me.全ての項目のチェックを解除するDToolStripMenuItem})
        Me.チェックCToolStripMenuItem.Name = "チェックCToolStripMenuItem"
        Me.チェックCToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.チェックCToolStripMenuItem.Text = "チェック(&C)"
        '
        '選択中の項目にチェックを入れるCToolStripMenuItem
        '
        Me.選択中の項目にチェックを入れるCToolStripMenuItem.Image = My.Resources.Resources.check_white_check_b
        Me.選択中の項目にチェックを入れるCToolStripMenuItem.Name = "選択中の項目にチェックを入れるCToolStripMenuItem"
        Me.選択中の項目にチェックを入れるCToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.選択中の項目にチェックを入れるCToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.選択中の項目にチェックを入れるCToolStripMenuItem.Text = "選択中の項目にチェックを入れる(&C)"
        Me.選択中の項目にチェックを入れるCToolStripMenuItem.ToolTipText = "選択中の項目にチェックを入れます"
        '
        '全ての項目にチェックを入れるAToolStripMenuItem
        '
        Me.全ての項目にチェックを入れるAToolStripMenuItem.Image = My.Resources.Resources._16_em_check
        Me.全ての項目にチェックを入れるAToolStripMenuItem.Name = "全ての項目にチェックを入れるAToolStripMenuItem"
        Me.全ての項目にチェックを入れるAToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.全ての項目にチェックを入れるAToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.全ての項目にチェックを入れるAToolStripMenuItem.Text = "全ての項目にチェックを入れる(&A)"
        Me.全ての項目にチェックを入れるAToolStripMenuItem.ToolTipText = "全ての項目にチェックを入れます"
        '
        '全ての項目のチェックを解除するDToolStripMenuItem
        '
        Me.全ての項目のチェックを解除するDToolStripMenuItem.Image = My.Resources.Resources.check_white_bl_b
        Me.全ての項目のチェックを解除するDToolStripMenuItem.Name = "全ての項目のチェックを解除するDToolStripMenuItem"
        Me.全ての項目のチェックを解除するDToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.全ての項目のチェックを解除するDToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.全ての項目のチェックを解除するDToolStripMenuItem.Text = "全ての項目のチェックを解除する(&D)"
        Me.全ての項目のチェックを解除するDToolStripMenuItem.ToolTipText = "全ての項目のチェックを解除します"
        '
        '削除DToolStripMenuItem
        '
        Me.削除DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中のリストを削除するToolStripMenuItem, Me.チェックされたリストを削除するKToolStripMenuItem, Me.全てのリストを削除するAToolStripMenuItem})
        Me.削除DToolStripMenuItem.Name = "削除DToolStripMenuItem"
        Me.削除DToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.削除DToolStripMenuItem.Text = "削除(&D)"
        '
        '選択中のリストを削除するToolStripMenuItem
        '
        Me.選択中のリストを削除するToolStripMenuItem.Image = My.Resources.Resources.trash_r
        Me.選択中のリストを削除するToolStripMenuItem.Name = "選択中のリストを削除するToolStripMenuItem"
        Me.選択中のリストを削除するToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.選択中のリストを削除するToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.選択中のリストを削除するToolStripMenuItem.Text = "選択中のリストを削除する(&D)"
        Me.選択中のリストを削除するToolStripMenuItem.ToolTipText = "選択中の項目をリストから削除します"
        '
        'チェックされたリストを削除するKToolStripMenuItem
        '
        Me.チェックされたリストを削除するKToolStripMenuItem.Image = My.Resources.Resources.bin
        Me.チェックされたリストを削除するKToolStripMenuItem.Name = "チェックされたリストを削除するKToolStripMenuItem"
        Me.チェックされたリストを削除するKToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.チェックされたリストを削除するKToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.チェックされたリストを削除するKToolStripMenuItem.Text = "チェックされたリストを削除する(&K)"
        Me.チェックされたリストを削除するKToolStripMenuItem.ToolTipText = "チェックされた項目をリストから削除します"
        '
        '全てのリストを削除するAToolStripMenuItem
        '
        Me.全てのリストを削除するAToolStripMenuItem.Image = My.Resources.Resources.trash_full
        Me.全てのリストを削除するAToolStripMenuItem.Name = "全てのリストを削除するAToolStripMenuItem"
        Me.全てのリストを削除するAToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.全てのリストを削除するAToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.全てのリストを削除するAToolStripMenuItem.Text = "全てのリストを削除する(&A)"
        Me.全てのリストを削除するAToolStripMenuItem.ToolTipText = "全ての項目をリストから削除します"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(238, 6)
        '
        'リストデータの保存PToolStripMenuItem
        '
        Me.リストデータの保存PToolStripMenuItem.Image = My.Resources.Resources.save_w
        Me.リストデータの保存PToolStripMenuItem.Name = "リストデータの保存PToolStripMenuItem"
        Me.リストデータの保存PToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.リストデータの保存PToolStripMenuItem.Text = "リストデータの保存(&P)"
        Me.リストデータの保存PToolStripMenuItem.ToolTipText = "現在リストに表示されている項目を外部ファイルに保存します"
        '
        '画像一覧TToolStripMenuItem
        '
        Me.画像一覧TToolStripMenuItem.Image = My.Resources.Resources.img_b
        Me.画像一覧TToolStripMenuItem.Name = "画像一覧TToolStripMenuItem"
        Me.画像一覧TToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.画像一覧TToolStripMenuItem.Text = "サムネイル画像一覧(&T)"
        Me.画像一覧TToolStripMenuItem.ToolTipText = "ブラウザに商品のサムネイル画像を一覧表示します"
        '
        'YahooオークションToolStripMenuItem
        '
        Me.YahooオークションToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.マイオークションMToolStripMenuItem, Me.入札中IToolStripMenuItem, Me.出品中PToolStripMenuItem, Me.ウォッチリストWToolStripMenuItem, Me.落札分BToolStripMenuItem, Me.出品終了分EToolStripMenuItem, Me.ToolStripMenuItem4, Me.ログイン設定ToolStripMenuItem})
        Me.YahooオークションToolStripMenuItem.Image = My.Resources.Resources.user
        Me.YahooオークションToolStripMenuItem.Name = "YahooオークションToolStripMenuItem"
        Me.YahooオークションToolStripMenuItem.Size = New System.Drawing.Size(134, 20)
        Me.YahooオークションToolStripMenuItem.Text = "Yahoo!オークション(&Y)"
        '
        'マイオークションMToolStripMenuItem
        '
        Me.マイオークションMToolStripMenuItem.Image = My.Resources.Resources.style
        Me.マイオークションMToolStripMenuItem.Name = "マイオークションMToolStripMenuItem"
        Me.マイオークションMToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.マイオークションMToolStripMenuItem.Text = "マイオークション(&M)"
        Me.マイオークションMToolStripMenuItem.ToolTipText = "マイオークションに移動します"
        '
        '入札中IToolStripMenuItem
        '
        Me.入札中IToolStripMenuItem.Name = "入札中IToolStripMenuItem"
        Me.入札中IToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.入札中IToolStripMenuItem.Text = "入札中(&I)"
        Me.入札中IToolStripMenuItem.ToolTipText = "入札中ページに移動します"
        '
        '出品中PToolStripMenuItem
        '
        Me.出品中PToolStripMenuItem.Name = "出品中PToolStripMenuItem"
        Me.出品中PToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.出品中PToolStripMenuItem.Text = "出品中(&P)"
        Me.出品中PToolStripMenuItem.ToolTipText = "出品中ページに移動します"
        '
        'ウォッチリストWToolStripMenuItem
        '
        Me.ウォッチリストWToolStripMenuItem.Name = "ウォッチリストWToolStripMenuItem"
        Me.ウォッチリストWToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ウォッチリストWToolStripMenuItem.Text = "ウォッチリスト(&W)"
        Me.ウォッチリストWToolStripMenuItem.ToolTipText = "ウォッチリストに移動します"
        '
        '落札分BToolStripMenuItem
        '
        Me.落札分BToolStripMenuItem.Name = "落札分BToolStripMenuItem"
        Me.落札分BToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.落札分BToolStripMenuItem.Text = "落札分(&B)"
        Me.落札分BToolStripMenuItem.ToolTipText = "落札分ページに移動します"
        '
        '出品終了分EToolStripMenuItem
        '
        Me.出品終了分EToolStripMenuItem.Name = "出品終了分EToolStripMenuItem"
        Me.出品終了分EToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.出品終了分EToolStripMenuItem.Text = "出品終了分(&E)"
        Me.出品終了分EToolStripMenuItem.ToolTipText = "出品終了分ページに移動します"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(161, 6)
        '
        'ログイン設定ToolStripMenuItem
        '
        Me.ログイン設定ToolStripMenuItem.Image = My.Resources.Resources.Control_Panel_2
        Me.ログイン設定ToolStripMenuItem.Name = "ログイン設定ToolStripMenuItem"
        Me.ログイン設定ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ログイン設定ToolStripMenuItem.Text = "Yahoo!ログイン設定"
        Me.ログイン設定ToolStripMenuItem.ToolTipText = "Yahoo!オークションのログインIDを登録します"
        '
        '実行BToolStripMenuItem
        '
        Me.実行BToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.カテゴリ内の全商品を取得ToolStripMenuItem, Me.条件を指定して検索KToolStripMenuItem, Me.過去の検索履歴から検索RToolStripMenuItem, Me.ToolStripMenuItem24, Me.検索モードを指定MToolStripMenuItem, Me.検索結果取得モードMToolStripMenuItem, Me.ToolStripMenuItem17, Me.カテゴリを開くOToolStripMenuItem, Me.カテゴリを閉じるCToolStripMenuItem})
        Me.実行BToolStripMenuItem.Image = My.Resources.Resources.win_com_b
        Me.実行BToolStripMenuItem.Name = "実行BToolStripMenuItem"
        Me.実行BToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.実行BToolStripMenuItem.Text = "実行(&R)"
        '
        'カテゴリ内の全商品を取得ToolStripMenuItem
        '
        Me.カテゴリ内の全商品を取得ToolStripMenuItem.Image = My.Resources.Resources.search_down_b
        Me.カテゴリ内の全商品を取得ToolStripMenuItem.Name = "カテゴリ内の全商品を取得ToolStripMenuItem"
        Me.カテゴリ内の全商品を取得ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.カテゴリ内の全商品を取得ToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.カテゴリ内の全商品を取得ToolStripMenuItem.Text = "カテゴリ内の全商品を取得(&S)"
        Me.カテゴリ内の全商品を取得ToolStripMenuItem.ToolTipText = "現在選択中のカテゴリ内にある商品を全て取得します"
        '
        '条件を指定して検索KToolStripMenuItem
        '
        Me.条件を指定して検索KToolStripMenuItem.Image = My.Resources.Resources.Icon06
        Me.条件を指定して検索KToolStripMenuItem.Name = "条件を指定して検索KToolStripMenuItem"
        Me.条件を指定して検索KToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.条件を指定して検索KToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.条件を指定して検索KToolStripMenuItem.Text = "条件を指定して検索(&K)"
        Me.条件を指定して検索KToolStripMenuItem.ToolTipText = "現在のカテゴリ内にある商品を条件を指定して取得します"
        '
        '過去の検索履歴から検索RToolStripMenuItem
        '
        Me.過去の検索履歴から検索RToolStripMenuItem.Image = My.Resources.Resources.win_check_g
        Me.過去の検索履歴から検索RToolStripMenuItem.Name = "過去の検索履歴から検索RToolStripMenuItem"
        Me.過去の検索履歴から検索RToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.過去の検索履歴から検索RToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.過去の検索履歴から検索RToolStripMenuItem.Text = "過去の検索履歴から検索(&R)"
        Me.過去の検索履歴から検索RToolStripMenuItem.ToolTipText = "過去の検索履歴から商品を取得します"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(225, 6)
        '
        '検索モードを指定MToolStripMenuItem
        '
        Me.検索モードを指定MToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.標準検索HToolStripMenuItem, Me.簡易検索KToolStripMenuItem, Me.神速モードで検索神速GToolStripMenuItem})
        Me.検索モードを指定MToolStripMenuItem.Name = "検索モードを指定MToolStripMenuItem"
        Me.検索モードを指定MToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.検索モードを指定MToolStripMenuItem.Text = "検索モードを指定(&M)"
        '
        '標準検索HToolStripMenuItem
        '
        Me.標準検索HToolStripMenuItem.Name = "標準検索HToolStripMenuItem"
        Me.標準検索HToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.標準検索HToolStripMenuItem.Text = "標準モードで検索 - 標準速度(&H)"
        Me.標準検索HToolStripMenuItem.ToolTipText = "商品の詳細、画像等の取得を行います"
        '
        '簡易検索KToolStripMenuItem
        '
        Me.簡易検索KToolStripMenuItem.Name = "簡易検索KToolStripMenuItem"
        Me.簡易検索KToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.簡易検索KToolStripMenuItem.Text = "簡易モードで検索 - 最高速度(&K)"
        Me.簡易検索KToolStripMenuItem.ToolTipText = "最低限の項目のみ取得し、画像の取得も行いません"
        '
        '神速モードで検索神速GToolStripMenuItem
        '
        Me.神速モードで検索神速GToolStripMenuItem.Name = "神速モードで検索神速GToolStripMenuItem"
        Me.神速モードで検索神速GToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.神速モードで検索神速GToolStripMenuItem.Text = "神速モードで検索 - 神速(&G)"
        Me.神速モードで検索神速GToolStripMenuItem.ToolTipText = "簡易モードと同等の検索方法で、検索中の操作を一切無効にして速度向上を図ります"
        '
        '検索結果取得モードMToolStripMenuItem
        '
        Me.検索結果取得モードMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Yahooオークション標準HToolStripMenuItem, Me.残り時間が短い順BToolStripMenuItem, Me.残り時間が長い順CToolStripMenuItem, Me.現在価格が安い順DToolStripMenuItem, Me.現在価格が高い順EToolStripMenuItem, Me.入札件数が少ない順FToolStripMenuItem, Me.入札件数が多い順GToolStripMenuItem})
        Me.検索結果取得モードMToolStripMenuItem.Name = "検索結果取得モードMToolStripMenuItem"
        Me.検索結果取得モードMToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.検索結果取得モードMToolStripMenuItem.Text = "検索の順序を指定(&J)"
        '
        'Yahooオークション標準HToolStripMenuItem
        '
        Me.Yahooオークション標準HToolStripMenuItem.Name = "Yahooオークション標準HToolStripMenuItem"
        Me.Yahooオークション標準HToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.Yahooオークション標準HToolStripMenuItem.Text = "Yahoo!オークション標準(&A)"
        '
        '残り時間が短い順BToolStripMenuItem
        '
        Me.残り時間が短い順BToolStripMenuItem.Name = "残り時間が短い順BToolStripMenuItem"
        Me.残り時間が短い順BToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.残り時間が短い順BToolStripMenuItem.Text = "残り時間が短い順(B)"
        '
        '残り時間が長い順CToolStripMenuItem
        '
        Me.残り時間が長い順CToolStripMenuItem.Name = "残り時間が長い順CToolStripMenuItem"
        Me.残り時間が長い順CToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.残り時間が長い順CToolStripMenuItem.Text = "残り時間が長い順(&C)"
        '
        '現在価格が安い順DToolStripMenuItem
        '
        Me.現在価格が安い順DToolStripMenuItem.Name = "現在価格が安い順DToolStripMenuItem"
        Me.現在価格が安い順DToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.現在価格が安い順DToolStripMenuItem.Text = "現在価格が安い順(&D)"
        '
        '現在価格が高い順EToolStripMenuItem
        '
        Me.現在価格が高い順EToolStripMenuItem.Name = "現在価格が高い順EToolStripMenuItem"
        Me.現在価格が高い順EToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.現在価格が高い順EToolStripMenuItem.Text = "現在価格が高い順(&E)"
        '
        '入札件数が少ない順FToolStripMenuItem
        '
        Me.入札件数が少ない順FToolStripMenuItem.Name = "入札件数が少ない順FToolStripMenuItem"
        Me.入札件数が少ない順FToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.入札件数が少ない順FToolStripMenuItem.Text = "入札件数が少ない順(&F)"
        '
        '入札件数が多い順GToolStripMenuItem
        '
        Me.入札件数が多い順GToolStripMenuItem.Name = "入札件数が多い順GToolStripMenuItem"
        Me.入札件数が多い順GToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.入札件数が多い順GToolStripMenuItem.Text = "入札件数が多い順(&G)"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(225, 6)
        '
        'カテゴリを開くOToolStripMenuItem
        '
        Me.カテゴリを開くOToolStripMenuItem.Image = My.Resources.Resources.item_add_down
        Me.カテゴリを開くOToolStripMenuItem.Name = "カテゴリを開くOToolStripMenuItem"
        Me.カテゴリを開くOToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.カテゴリを開くOToolStripMenuItem.Text = "カテゴリを開く(&O)"
        '
        'カテゴリを閉じるCToolStripMenuItem
        '
        Me.カテゴリを閉じるCToolStripMenuItem.Image = My.Resources.Resources.item_del
        Me.カテゴリを閉じるCToolStripMenuItem.Name = "カテゴリを閉じるCToolStripMenuItem"
        Me.カテゴリを閉じるCToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.カテゴリを閉じるCToolStripMenuItem.Text = "カテゴリを閉じる(&C)"
        '
        'ブラウザBToolStripMenuItem
        '
        Me.ブラウザBToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.戻るRToolStripMenuItem, Me.進むFToolStripMenuItem, Me.中止CToolStripMenuItem, Me.更新PToolStripMenuItem, Me.検索サイトKToolStripMenuItem, Me.ホームHToolStripMenuItem, Me.移動ToolStripMenuItem, Me.ToolStripMenuItem5, Me.履歴の削除ToolStripMenuItem, Me.オプションOToolStripMenuItem})
        Me.ブラウザBToolStripMenuItem.Image = My.Resources.Resources.win_show_detail
        Me.ブラウザBToolStripMenuItem.Name = "ブラウザBToolStripMenuItem"
        Me.ブラウザBToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.ブラウザBToolStripMenuItem.Text = "ブラウザ(&B)"
        '
        '戻るRToolStripMenuItem
        '
        Me.戻るRToolStripMenuItem.Image = My.Resources.Resources.Icon01
        Me.戻るRToolStripMenuItem.Name = "戻るRToolStripMenuItem"
        Me.戻るRToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.戻るRToolStripMenuItem.Text = "戻る(&R)"
        Me.戻るRToolStripMenuItem.ToolTipText = "前のページに戻ります"
        '
        '進むFToolStripMenuItem
        '
        Me.進むFToolStripMenuItem.Image = My.Resources.Resources.Icon02
        Me.進むFToolStripMenuItem.Name = "進むFToolStripMenuItem"
        Me.進むFToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.進むFToolStripMenuItem.Text = "進む(&F)"
        Me.進むFToolStripMenuItem.ToolTipText = "次のページに進みます"
        '
        '中止CToolStripMenuItem
        '
        Me.中止CToolStripMenuItem.Image = My.Resources.Resources.Stop_2
        Me.中止CToolStripMenuItem.Name = "中止CToolStripMenuItem"
        Me.中止CToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.中止CToolStripMenuItem.Text = "中止(&C)"
        Me.中止CToolStripMenuItem.ToolTipText = "ページの読込を中止します"
        '
        '更新PToolStripMenuItem
        '
        Me.更新PToolStripMenuItem.Image = My.Resources.Resources.Refresh
        Me.更新PToolStripMenuItem.Name = "更新PToolStripMenuItem"
        Me.更新PToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.更新PToolStripMenuItem.Text = "更新(&P)"
        Me.更新PToolStripMenuItem.ToolTipText = "現在のページを更新します"
        '
        '検索サイトKToolStripMenuItem
        '
        Me.検索サイトKToolStripMenuItem.Image = My.Resources.Resources.application_form_magnify
        Me.検索サイトKToolStripMenuItem.Name = "検索サイトKToolStripMenuItem"
        Me.検索サイトKToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.検索サイトKToolStripMenuItem.Text = "検索サイト(&K)"
        Me.検索サイトKToolStripMenuItem.ToolTipText = "規定の検索サイトへ移動します"
        '
        'ホームHToolStripMenuItem
        '
        Me.ホームHToolStripMenuItem.Image = My.Resources.Resources.Icon03
        Me.ホームHToolStripMenuItem.Name = "ホームHToolStripMenuItem"
        Me.ホームHToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ホームHToolStripMenuItem.Text = "ホーム(&H)"
        Me.ホームHToolStripMenuItem.ToolTipText = "規定のホームページへ移動します"
        '
        '移動ToolStripMenuItem
        '
        Me.移動ToolStripMenuItem.Image = My.Resources.Resources.control_end_blue
        Me.移動ToolStripMenuItem.Name = "移動ToolStripMenuItem"
        Me.移動ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.移動ToolStripMenuItem.Text = "移動(&D)"
        Me.移動ToolStripMenuItem.ToolTipText = "入力されたサイトへ移動します"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(149, 6)
        '
        '履歴の削除ToolStripMenuItem
        '
        Me.履歴の削除ToolStripMenuItem.Image = My.Resources.Resources.cut_red
        Me.履歴の削除ToolStripMenuItem.Name = "履歴の削除ToolStripMenuItem"
        Me.履歴の削除ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.履歴の削除ToolStripMenuItem.Text = "履歴の削除(&E)"
        Me.履歴の削除ToolStripMenuItem.ToolTipText = "アドレスバーの履歴を削除します"
        '
        'オプションOToolStripMenuItem
        '
        Me.オプションOToolStripMenuItem.Image = My.Resources.Resources.Control_Panel_3
        Me.オプションOToolStripMenuItem.Name = "オプションOToolStripMenuItem"
        Me.オプションOToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.オプションOToolStripMenuItem.Text = "オプション(&O)"
        Me.オプションOToolStripMenuItem.ToolTipText = "インターネットオプションを表示します"
        '
        'ツールTToolStripMenuItem
        '
        Me.ツールTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.デスクトップショートカットを作成DToolStripMenuItem, Me.システム設定OToolStripMenuItem})
        Me.ツールTToolStripMenuItem.Image = My.Resources.Resources.widget16
        Me.ツールTToolStripMenuItem.Name = "ツールTToolStripMenuItem"
        Me.ツールTToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.ツールTToolStripMenuItem.Text = "ツール(&T)"
        '
        'デスクトップショートカットを作成DToolStripMenuItem
        '
        Me.デスクトップショートカットを作成DToolStripMenuItem.Image = My.Resources.Resources.Desktop
        Me.デスクトップショートカットを作成DToolStripMenuItem.Name = "デスクトップショートカットを作成DToolStripMenuItem"
        Me.デスクトップショートカットを作成DToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.デスクトップショートカットを作成DToolStripMenuItem.Text = "デスクトップショートカットを作成(&D)"
        Me.デスクトップショートカットを作成DToolStripMenuItem.ToolTipText = "デスクトップにショートカットの作成を行います"
        '
        'システム設定OToolStripMenuItem
        '
        Me.システム設定OToolStripMenuItem.Image = My.Resources.Resources.Control_Panel_1
        Me.システム設定OToolStripMenuItem.Name = "システム設定OToolStripMenuItem"
        Me.システム設定OToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.システム設定OToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.システム設定OToolStripMenuItem.Text = "システム設定(&O)"
        Me.システム設定OToolStripMenuItem.ToolTipText = "神の手 Auctionの設定を行います"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ヘルプを開くHToolStripMenuItem, Me.ショートカットリファレンスToolStripMenuItem, Me.製品版の購入BToolStripMenuItem, Me.バージョン情報ToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Image = My.Resources.Resources.help_agent_16
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'ヘルプを開くHToolStripMenuItem
        '
        Me.ヘルプを開くHToolStripMenuItem.Image = My.Resources.Resources.book07
        Me.ヘルプを開くHToolStripMenuItem.Name = "ヘルプを開くHToolStripMenuItem"
        Me.ヘルプを開くHToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ヘルプを開くHToolStripMenuItem.Text = "ヘルプを開く(&H)"
        Me.ヘルプを開くHToolStripMenuItem.ToolTipText = "神の手 Auctionのヘルプを参照します"
        '
        'ショートカットリファレンスToolStripMenuItem
        '
        Me.ショートカットリファレンスToolStripMenuItem.Image = My.Resources.Resources.change_l_s_p
        Me.ショートカットリファレンスToolStripMenuItem.Name = "ショートカットリファレンスToolStripMenuItem"
        Me.ショートカットリファレンスToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ショートカットリファレンスToolStripMenuItem.Text = "ショートカットレファレンス(&I)"
        Me.ショートカットリファレンスToolStripMenuItem.ToolTipText = "ショートカットキーのリファレンスを参照します"
        '
        '製品版の購入BToolStripMenuItem
        '
        Me.製品版の購入BToolStripMenuItem.Image = My.Resources.Resources.Software_Blue_2
        Me.製品版の購入BToolStripMenuItem.Name = "製品版の購入BToolStripMenuItem"
        Me.製品版の購入BToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.製品版の購入BToolStripMenuItem.Text = "製品版の購入(&B)"
        Me.製品版の購入BToolStripMenuItem.ToolTipText = "製品版の購入、アップグレード方法を表示します"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Image = My.Resources.Resources.ver_app
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報(&A)"
        Me.バージョン情報ToolStripMenuItem.ToolTipText = "システムのバージョン情報を表示します"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton18, Me.ToolStripSeparator3, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator4, Me.ToolStripButton17, Me.ToolStripButton8, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1001, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton1.Image = My.Resources.Resources.save_w
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(83, 22)
        Me.ToolStripButton1.Text = "リストの保存"
        Me.ToolStripButton1.ToolTipText = "現在リストに表示されている項目を外部ファイルに保存します"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.door_in
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripButton2.Text = "ログイン設定"
        Me.ToolStripButton2.ToolTipText = "Yahoo!オークションのログインIDを登録します"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.trash_r
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(83, 22)
        Me.ToolStripButton3.Text = "リストの削除"
        Me.ToolStripButton3.ToolTipText = "選択されている項目をリストから削除します"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(83, 22)
        Me.ToolStripButton4.Text = "カテゴリ検索"
        Me.ToolStripButton4.ToolTipText = "現在選択中のツリー内を条件を指定して検索します"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripButton5.Text = "履歴から検索"
        Me.ToolStripButton5.ToolTipText = "過去に検索した履歴から再度検索を行います"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.Image = My.Resources.Resources.img_b
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripButton18.Text = "画像一覧"
        Me.ToolStripButton18.ToolTipText = "ブラウザに商品のサムネイル画像を一覧表示します"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = My.Resources.Resources.Control_Panel_1
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(87, 22)
        Me.ToolStripButton6.Text = "システム設定"
        Me.ToolStripButton6.ToolTipText = "神の手 Auctionの設定を行います"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Resources.book07
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripButton7.Text = "ヘルプ参照"
        Me.ToolStripButton7.ToolTipText = "神の手 Auctionのヘルプを参照します"
        Me.ToolStripButton7.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.Image = My.Resources.Resources.win_resize_max
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButton17.Text = "最大化"
        Me.ToolStripButton17.ToolTipText = "ウィンドウを最大化します"
        Me.ToolStripButton17.Visible = False
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = My.Resources.Resources.win_resize_min
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButton8.Text = "最小化"
        Me.ToolStripButton8.ToolTipText = "ウィンドウを最小化します"
        Me.ToolStripButton8.Visible = False
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.横に分割するWToolStripMenuItem, Me.縦に分割するHToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = My.Resources.Resources.win_div_many_three
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripDropDownButton3.Text = "ウィンドウ"
        Me.ToolStripDropDownButton3.ToolTipText = "画面の分割方法を指定します"
        '
        '横に分割するWToolStripMenuItem
        '
        Me.横に分割するWToolStripMenuItem.Image = My.Resources.Resources.win_view_bottom
        Me.横に分割するWToolStripMenuItem.Name = "横に分割するWToolStripMenuItem"
        Me.横に分割するWToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.横に分割するWToolStripMenuItem.Text = "横に分割する(&W)"
        '
        '縦に分割するHToolStripMenuItem
        '
        Me.縦に分割するHToolStripMenuItem.Image = My.Resources.Resources.win_view_right
        Me.縦に分割するHToolStripMenuItem.Name = "縦に分割するHToolStripMenuItem"
        Me.縦に分割するHToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.縦に分割するHToolStripMenuItem.Text = "縦に分割する(&H)"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem15, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.win_resize_vertical
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripDropDownButton1.Text = "透過率"
        Me.ToolStripDropDownButton1.ToolTipText = "ウィンドウの背景を透過させます"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem7.Text = "0%"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem15.Text = "5%"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem8.Text = "15%"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem9.Text = "30%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem10.Text = "45%"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem11.Text = "60%"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem12.Text = "75%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem13.Text = "90%"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripMenuItem14.Text = "95%"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources.user
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripDropDownButton2.Text = "ユーザ切替"
        Me.ToolStripDropDownButton2.ToolTipText = "ユーザを選択してオークションにログインします"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(206, 37)
        Me.ToolStripContainer1.Location = New System.Drawing.Point(626, 592)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(206, 62)
        Me.ToolStripContainer1.TabIndex = 4
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 45)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1001, 611)
        Me.SplitContainer1.SplitterDistance = 208
        Me.SplitContainer1.TabIndex = 5
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.Location = New System.Drawing.Point(0, 2)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(205, 607)
        Me.TreeView1.StateImageList = Me.ImageList1
        Me.TreeView1.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "check_white_bl_b.ico")
        Me.ImageList1.Images.SetKeyName(5, "check_white_check_b.ico")
        Me.ImageList1.Images.SetKeyName(6, "comment_l_b.ico")
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Location = New System.Drawing.Point(-3, -2)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer2.Size = New System.Drawing.Size(947, 611)
        Me.SplitContainer2.SplitterDistance = 266
        Me.SplitContainer2.TabIndex = 1
        '
        'ListView1
        '
        Me.ListView1.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoArrange = False
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(-1, -2)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(789, 264)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.SmallIcon
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(788, 315)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(780, 290)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ページ読込中..."
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(621, 204)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(151, 70)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripLabel2, Me.ToolStripComboBox1, Me.ToolStripButton16})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(943, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = My.Resources.Resources.Icon01
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripButton9.Text = "戻る"
        Me.ToolStripButton9.ToolTipText = "前のページに戻ります"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = My.Resources.Resources.Icon02
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(47, 22)
        Me.ToolStripButton10.Text = "進む"
        Me.ToolStripButton10.ToolTipText = "次のページに進みます"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = My.Resources.Resources.Stop_2
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton11.Text = "中止"
        Me.ToolStripButton11.ToolTipText = "ページの読込を中止します"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = My.Resources.Resources.Refresh
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton12.Text = "更新"
        Me.ToolStripButton12.ToolTipText = "現在のページを更新します"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = My.Resources.Resources.application_form_magnify
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripButton13.Text = "検索サイト"
        Me.ToolStripButton13.ToolTipText = "規定の検索サイトへ移動します"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Image = My.Resources.Resources.Icon03
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripButton14.Text = "ホーム"
        Me.ToolStripButton14.ToolTipText = "規定のホームページへ移動します"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = My.Resources.Resources.style
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButton15.Text = "Myオークション"
        Me.ToolStripButton15.ToolTipText = "Myオークションを表示します"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(13, 22)
        Me.ToolStripLabel1.Text = "  "
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Image = My.Resources.Resources.internet
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(16, 22)
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.AutoToolTip = True
        Me.ToolStripComboBox1.BackColor = System.Drawing.Color.White
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripComboBox1.MaxDropDownItems = 20
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(230, 25)
        Me.ToolStripComboBox1.ToolTipText = "移動したいページのURLを入力／選択して下さい"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Image = My.Resources.Resources.control_end_blue
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton16.Text = "移動"
        Me.ToolStripButton16.ToolTipText = "入力されたサイトへ移動します"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "check_white_bl_b.ico")
        Me.ImageList2.Images.SetKeyName(1, "check_white_check_b.ico")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 655)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1001, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.AutoToolTip = True
        Me.ToolStripStatusLabel1.Image = My.Resources.Resources.ftp_normal_b
        Me.ToolStripStatusLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(560, 17)
        Me.ToolStripStatusLabel1.Text = "接続中....."
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel1.ToolTipText = "システムステータスを表示します"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.AutoToolTip = True
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(180, 16)
        Me.ToolStripProgressBar1.ToolTipText = "各処理の進捗状況を表示します"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.AutoToolTip = True
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(117, 17)
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel3.Text = "2件 ["
        Me.ToolStripStatusLabel3.ToolTipText = "リストの表示件数"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Image = My.Resources.Resources.check_white_check_b
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel4.Text = "0件"
        Me.ToolStripStatusLabel4.ToolTipText = "チェック済み件数"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(9, 17)
        Me.ToolStripStatusLabel6.Text = "]"
        '
        'Jikkou
        '
        Me.Jikkou.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Jikkou.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.カテゴリ内の全商品を取得SToolStripMenuItem, Me.条件を指定して検索KToolStripMenuItem1, Me.過去の検索履歴から検索RToolStripMenuItem1, Me.ToolStripMenuItem25, Me.検索モードを指定MToolStripMenuItem1, Me.検索の順序を指定JToolStripMenuItem, Me.ToolStripMenuItem20, Me.カテゴリを開くOToolStripMenuItem1, Me.カテゴリを閉じるCToolStripMenuItem1, Me.ToolStripMenuItem23, Me.カテゴリアイコン変更IToolStripMenuItem})
        Me.Jikkou.Name = "Jikkou"
        Me.Jikkou.Size = New System.Drawing.Size(211, 198)
        '
        'カテゴリ内の全商品を取得SToolStripMenuItem
        '
        Me.カテゴリ内の全商品を取得SToolStripMenuItem.Image = My.Resources.Resources.search_down_b
        Me.カテゴリ内の全商品を取得SToolStripMenuItem.Name = "カテゴリ内の全商品を取得SToolStripMenuItem"
        Me.カテゴリ内の全商品を取得SToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.カテゴリ内の全商品を取得SToolStripMenuItem.Text = "カテゴリ内の全商品を取得(&S)"
        '
        '条件を指定して検索KToolStripMenuItem1
        '
        Me.条件を指定して検索KToolStripMenuItem1.Image = My.Resources.Resources.Icon06
        Me.条件を指定して検索KToolStripMenuItem1.Name = "条件を指定して検索KToolStripMenuItem1"
        Me.条件を指定して検索KToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.条件を指定して検索KToolStripMenuItem1.Text = "条件を指定して検索(&K)"
        '
        '過去の検索履歴から検索RToolStripMenuItem1
        '
        Me.過去の検索履歴から検索RToolStripMenuItem1.Image = My.Resources.Resources.win_check_g
        Me.過去の検索履歴から検索RToolStripMenuItem1.Name = "過去の検索履歴から検索RToolStripMenuItem1"
        Me.過去の検索履歴から検索RToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.過去の検索履歴から検索RToolStripMenuItem1.Text = "過去の検索履歴から検索(&R)"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(207, 6)
        '
        '検索モードを指定MToolStripMenuItem1
        '
        Me.検索モードを指定MToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.標準モードで検索HToolStripMenuItem, Me.簡易モードで検索KToolStripMenuItem, Me.神速モードで検索神速GToolStripMenuItem1})
        Me.検索モードを指定MToolStripMenuItem1.Name = "検索モードを指定MToolStripMenuItem1"
        Me.検索モードを指定MToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.検索モードを指定MToolStripMenuItem1.Text = "検索モードを指定(&M)"
        '
        '標準モードで検索HToolStripMenuItem
        '
        Me.標準モードで検索HToolStripMenuItem.Name = "標準モードで検索HToolStripMenuItem"
        Me.標準モードで検索HToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.標準モードで検索HToolStripMenuItem.Text = "標準モードで検索 - 標準速度(&H)"
        Me.標準モードで検索HToolStripMenuItem.ToolTipText = "商品の詳細、画像等の取得を行います"
        '
        '簡易モードで検索KToolStripMenuItem
        '
        Me.簡易モードで検索KToolStripMenuItem.Name = "簡易モードで検索KToolStripMenuItem"
        Me.簡易モードで検索KToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.簡易モードで検索KToolStripMenuItem.Text = "簡易モードで検索 - 最高速度(&K)"
        Me.簡易モードで検索KToolStripMenuItem.ToolTipText = "最低限の項目のみ取得し、画像の取得も行いません"
        '
        '神速モードで検索神速GToolStripMenuItem1
        '
        Me.神速モードで検索神速GToolStripMenuItem1.Name = "神速モードで検索神速GToolStripMenuItem1"
        Me.神速モードで検索神速GToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.神速モードで検索神速GToolStripMenuItem1.Text = "神速モードで検索 - 神速(&G)"
        Me.神速モードで検索神速GToolStripMenuItem1.ToolTipText = "簡易モードと同等の検索方法で、検索中の操作を一切無効にして速度向上を図ります"
        '
        '検索の順序を指定JToolStripMenuItem
        '
        Me.検索の順序を指定JToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Yahooオークション標準AToolStripMenuItem, Me.残り時間が短い順BToolStripMenuItem1, Me.残り時間が長い順CToolStripMenuItem1, Me.現在価格が安い順DToolStripMenuItem1, Me.現在価格が高い順EToolStripMenuItem1, Me.入札件数が少ない順FToolStripMenuItem1, Me.入札件数が多い順GToolStripMenuItem1})
        Me.検索の順序を指定JToolStripMenuItem.Name = "検索の順序を指定JToolStripMenuItem"
        Me.検索の順序を指定JToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.検索の順序を指定JToolStripMenuItem.Text = "検索の順序を指定(&J)"
        '
        'Yahooオークション標準AToolStripMenuItem
        '
        Me.Yahooオークション標準AToolStripMenuItem.Name = "Yahooオークション標準AToolStripMenuItem"
        Me.Yahooオークション標準AToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.Yahooオークション標準AToolStripMenuItem.Text = "Yahoo!オークション標準(&A)"
        '
        '残り時間が短い順BToolStripMenuItem1
        '
        Me.残り時間が短い順BToolStripMenuItem1.Name = "残り時間が短い順BToolStripMenuItem1"
        Me.残り時間が短い順BToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.残り時間が短い順BToolStripMenuItem1.Text = "残り時間が短い順(B)"
        '
        '残り時間が長い順CToolStripMenuItem1
        '
        Me.残り時間が長い順CToolStripMenuItem1.Name = "残り時間が長い順CToolStripMenuItem1"
        Me.残り時間が長い順CToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.残り時間が長い順CToolStripMenuItem1.Text = "残り時間が長い順(&C)"
        '
        '現在価格が安い順DToolStripMenuItem1
        '
        Me.現在価格が安い順DToolStripMenuItem1.Name = "現在価格が安い順DToolStripMenuItem1"
        Me.現在価格が安い順DToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.現在価格が安い順DToolStripMenuItem1.Text = "現在価格が安い順(&D)"
        '
        '現在価格が高い順EToolStripMenuItem1
        '
        Me.現在価格が高い順EToolStripMenuItem1.Name = "現在価格が高い順EToolStripMenuItem1"
        Me.現在価格が高い順EToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.現在価格が高い順EToolStripMenuItem1.Text = "現在価格が高い順(&E)"
        '
        '入札件数が少ない順FToolStripMenuItem1
        '
        Me.入札件数が少ない順FToolStripMenuItem1.Name = "入札件数が少ない順FToolStripMenuItem1"
        Me.入札件数が少ない順FToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.入札件数が少ない順FToolStripMenuItem1.Text = "入札件数が少ない順(&F)"
        '
        '入札件数が多い順GToolStripMenuItem1
        '
        Me.入札件数が多い順GToolStripMenuItem1.Name = "入札件数が多い順GToolStripMenuItem1"
        Me.入札件数が多い順GToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.入札件数が多い順GToolStripMenuItem1.Text = "入札件数が多い順(&G)"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(207, 6)
        '
        'カテゴリを開くOToolStripMenuItem1
        '
        Me.カテゴリを開くOToolStripMenuItem1.Image = My.Resources.Resources.item_add_up
        Me.カテゴリを開くOToolStripMenuItem1.Name = "カテゴリを開くOToolStripMenuItem1"
        Me.カテゴリを開くOToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.カテゴリを開くOToolStripMenuItem1.Text = "カテゴリを開く(O)"
        '
        'カテゴリを閉じるCToolStripMenuItem1
        '
        Me.カテゴリを閉じるCToolStripMenuItem1.Image = My.Resources.Resources.item_del
        Me.カテゴリを閉じるCToolStripMenuItem1.Name = "カテゴリを閉じるCToolStripMenuItem1"
        Me.カテゴリを閉じるCToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.カテゴリを閉じるCToolStripMenuItem1.Text = "カテゴリを閉じる(&C)"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(207, 6)
        '
        'カテゴリアイコン変更IToolStripMenuItem
        '
        Me.カテゴリアイコン変更IToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.カテゴリブックAToolStripMenuItem, Me.カテゴリBook１BToolStripMenuItem, Me.カテゴリブックCToolStripMenuItem, Me.フォルダDToolStripMenuItem, Me.フォルダそのToolStripMenuItem, Me.ドアEToolStripMenuItem, Me.へんな昆虫FToolStripMenuItem, Me.ニコちゃんGToolStripMenuItem, Me.地球HToolStripMenuItem, Me.ＲＳＳIToolStripMenuItem, Me.レイヤJToolStripMenuItem, Me.ショッピングカートKToolStripMenuItem, Me.豆電球LToolStripMenuItem, Me.地球ToolStripMenuItem})
        Me.カテゴリアイコン変更IToolStripMenuItem.Name = "カテゴリアイコン変更IToolStripMenuItem"
        Me.カテゴリアイコン変更IToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.カテゴリアイコン変更IToolStripMenuItem.Text = "カテゴリアイコン変更(&I)"
        '
        'カテゴリブックAToolStripMenuItem
        '
        Me.カテゴリブックAToolStripMenuItem.Image = My.Resources.Resources.book_close_y1
        Me.カテゴリブックAToolStripMenuItem.Name = "カテゴリブックAToolStripMenuItem"
        Me.カテゴリブックAToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.カテゴリブックAToolStripMenuItem.Text = "ブック その①(&A)"
        '
        'カテゴリBook１BToolStripMenuItem
        '
        Me.カテゴリBook１BToolStripMenuItem.Image = My.Resources.Resources.book
        Me.カテゴリBook１BToolStripMenuItem.Name = "カテゴリBook１BToolStripMenuItem"
        Me.カテゴリBook１BToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.カテゴリBook１BToolStripMenuItem.Text = "ブック その②(&B)"
        '
        'カテゴリブックCToolStripMenuItem
        '
        Me.カテゴリブックCToolStripMenuItem.Image = My.Resources.Resources.i_book_22e
        Me.カテゴリブックCToolStripMenuItem.Name = "カテゴリブックCToolStripMenuItem"
        Me.カテゴリブックCToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.カテゴリブックCToolStripMenuItem.Text = "ブック その③(&C)"
        '
        'フォルダDToolStripMenuItem
        '
        Me.フォルダDToolStripMenuItem.Image = My.Resources.Resources.fol_close
        Me.フォルダDToolStripMenuItem.Name = "フォルダDToolStripMenuItem"
        Me.フォルダDToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.フォルダDToolStripMenuItem.Text = "フォルダ その①(&D)"
        '
        'フォルダそのToolStripMenuItem
        '
        Me.フォルダそのToolStripMenuItem.Image = My.Resources.Resources.t_folder1
        Me.フォルダそのToolStripMenuItem.Name = "フォルダそのToolStripMenuItem"
        Me.フォルダそのToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.フォルダそのToolStripMenuItem.Text = "フォルダ その②(&X)"
        '
        'ドアEToolStripMenuItem
        '
        Me.ドアEToolStripMenuItem.Image = My.Resources.Resources.door_in
        Me.ドアEToolStripMenuItem.Name = "ドアEToolStripMenuItem"
        Me.ドアEToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ドアEToolStripMenuItem.Text = "ドア(&E)"
        '
        'へんな昆虫FToolStripMenuItem
        '
        Me.へんな昆虫FToolStripMenuItem.Image = My.Resources.Resources.bug
        Me.へんな昆虫FToolStripMenuItem.Name = "へんな昆虫FToolStripMenuItem"
        Me.へんな昆虫FToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.へんな昆虫FToolStripMenuItem.Text = "へんな昆虫(&F)"
        '
        'ニコちゃんGToolStripMenuItem
        '
        Me.ニコちゃんGToolStripMenuItem.Image = My.Resources.Resources.emoticon_smile
        Me.ニコちゃんGToolStripMenuItem.Name = "ニコちゃんGToolStripMenuItem"
        Me.ニコちゃんGToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ニコちゃんGToolStripMenuItem.Text = "ニコちゃん(&G)"
        '
        '地球HToolStripMenuItem
        '
        Me.地球HToolStripMenuItem.Image = My.Resources.Resources.world
        Me.地球HToolStripMenuItem.Name = "地球HToolStripMenuItem"
        Me.地球HToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.地球HToolStripMenuItem.Text = "地球(&H)"
        '
        'ＲＳＳIToolStripMenuItem
        '
        Me.ＲＳＳIToolStripMenuItem.Image = My.Resources.Resources.feed
        Me.ＲＳＳIToolStripMenuItem.Name = "ＲＳＳIToolStripMenuItem"
        Me.ＲＳＳIToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ＲＳＳIToolStripMenuItem.Text = "RSS(&I)"
        '
        'レイヤJToolStripMenuItem
        '
        Me.レイヤJToolStripMenuItem.Image = My.Resources.Resources.layout
        Me.レイヤJToolStripMenuItem.Name = "レイヤJToolStripMenuItem"
        Me.レイヤJToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.レイヤJToolStripMenuItem.Text = "レイヤ(&J)"
        '
        'ショッピングカートKToolStripMenuItem
        '
        Me.ショッピングカートKToolStripMenuItem.Image = My.Resources.Resources.cart_shop
        Me.ショッピングカートKToolStripMenuItem.Name = "ショッピングカートKToolStripMenuItem"
        Me.ショッピングカートKToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ショッピングカートKToolStripMenuItem.Text = "ショッピングカート(&K)"
        '
        '豆電球LToolStripMenuItem
        '
        Me.豆電球LToolStripMenuItem.Image = My.Resources.Resources.lightbulb
        Me.豆電球LToolStripMenuItem.Name = "豆電球LToolStripMenuItem"
        Me.豆電球LToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.豆電球LToolStripMenuItem.Text = "豆電球(&L)"
        '
        '地球ToolStripMenuItem
        '
        Me.地球ToolStripMenuItem.Name = "地球ToolStripMenuItem"
        Me.地球ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.地球ToolStripMenuItem.Text = "地球"
        Me.地球ToolStripMenuItem.Visible = False
        '
        'ListMenu
        '
        Me.ListMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中の項目をブラウザで開くOToolStripMenuItem1, Me.選択中の項目を新しいタブで開くNToolStripMenuItem, Me.チェックした項目をブラウザで開くFToolStripMenuItem1, Me.InternetExplorerで開くEToolStripMenuItem1, Me.ToolStripMenuItem18, Me.チェックCToolStripMenuItem1, Me.削除DToolStripMenuItem1, Me.ToolStripMenuItem19, Me.リストデータの保存PToolStripMenuItem1, Me.サムネイル画像一覧TToolStripMenuItem})
        Me.ListMenu.Name = "ListMenu"
        Me.ListMenu.Size = New System.Drawing.Size(242, 192)
        '
        '選択中の項目をブラウザで開くOToolStripMenuItem1
        '
        Me.選択中の項目をブラウザで開くOToolStripMenuItem1.Image = My.Resources.Resources.win_new_b
        Me.選択中の項目をブラウザで開くOToolStripMenuItem1.Name = "選択中の項目をブラウザで開くOToolStripMenuItem1"
        Me.選択中の項目をブラウザで開くOToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.選択中の項目をブラウザで開くOToolStripMenuItem1.Text = "選択中の項目をブラウザで開く(&O)"
        '
        '選択中の項目を新しいタブで開くNToolStripMenuItem
        '
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem.Image = My.Resources.Resources.tab_many_new_b
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem.Name = "選択中の項目を新しいタブで開くNToolStripMenuItem"
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.選択中の項目を新しいタブで開くNToolStripMenuItem.Text = "選択中の項目を新しいタブで開く(&N)"
        '
        'チェックした項目をブラウザで開くFToolStripMenuItem1
        '
        Me.チェックした項目をブラウザで開くFToolStripMenuItem1.Image = My.Resources.Resources.win_many_bl
        Me.チェックした項目をブラウザで開くFToolStripMenuItem1.Name = "チェックした項目をブラウザで開くFToolStripMenuItem1"
        Me.チェックした項目をブラウザで開くFToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.チェックした項目をブラウザで開くFToolStripMenuItem1.Text = "チェックした項目をブラウザで開く(&F)"
        Me.チェックした項目をブラウザで開くFToolStripMenuItem1.Visible = False
        '
        'InternetExplorerで開くEToolStripMenuItem1
        '
        Me.InternetExplorerで開くEToolStripMenuItem1.Image = My.Resources.Resources.world
        Me.InternetExplorerで開くEToolStripMenuItem1.Name = "InternetExplorerで開くEToolStripMenuItem1"
        Me.InternetExplorerで開くEToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.InternetExplorerで開くEToolStripMenuItem1.Text = "規定のブラウザで開く(&E)"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(238, 6)
        '
        'チェックCToolStripMenuItem1
        '
        Me.チェックCToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中の項目にチェックを入れるCToolStripMenuItem1, Me.全ての項目にチェックを入れるAToolStripMenuItem1, Me.全ての項目のチェックを解除するDToolStripMenuItem1})
        Me.チェックCToolStripMenuItem1.Name = "チェックCToolStripMenuItem1"
        Me.チェックCToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.チェックCToolStripMenuItem1.Text = "チェック(&C)"
        '
        '選択中の項目にチェックを入れるCToolStripMenuItem1
        '
        Me.選択中の項目にチェックを入れるCToolStripMenuItem1.Image = My.Resources.Resources.check_white_check_b
        Me.選択中の項目にチェックを入れるCToolStripMenuItem1.Name = "選択中の項目にチェックを入れるCToolStripMenuItem1"
        Me.選択中の項目にチェックを入れるCToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.選択中の項目にチェックを入れるCToolStripMenuItem1.Size = New System.Drawing.Size(283, 22)
        Me.選択中の項目にチェックを入れるCToolStripMenuItem1.Text = "選択中の項目にチェックを入れる(&C)"
        '
        '全ての項目にチェックを入れるAToolStripMenuItem1
        '
        Me.全ての項目にチェックを入れるAToolStripMenuItem1.Image = My.Resources.Resources._16_em_check
        Me.全ての項目にチェックを入れるAToolStripMenuItem1.Name = "全ての項目にチェックを入れるAToolStripMenuItem1"
        Me.全ての項目にチェックを入れるAToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.全ての項目にチェックを入れるAToolStripMenuItem1.Size = New System.Drawing.Size(283, 22)
        Me.全ての項目にチェックを入れるAToolStripMenuItem1.Text = "全ての項目にチェックを入れる(&A)"
        '
        '全ての項目のチェックを解除するDToolStripMenuItem1
        '
        Me.全ての項目のチェックを解除するDToolStripMenuItem1.Image = My.Resources.Resources.check_white_bl_b
        Me.全ての項目のチェックを解除するDToolStripMenuItem1.Name = "全ての項目のチェックを解除するDToolStripMenuItem1"
        Me.全ての項目のチェックを解除するDToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.全ての項目のチェックを解除するDToolStripMenuItem1.Size = New System.Drawing.Size(283, 22)
        Me.全ての項目のチェックを解除するDToolStripMenuItem1.Text = "全ての項目のチェックを解除する(&D)"
        '
        '削除DToolStripMenuItem1
        '
        Me.削除DToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中のリストを削除するDToolStripMenuItem, Me.チェックされたリストを削除するToolStripMenuItem, Me.全てのリストを削除するAToolStripMenuItem1})
        Me.削除DToolStripMenuItem1.Name = "削除DToolStripMenuItem1"
        Me.削除DToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.削除DToolStripMenuItem1.Text = "削除(&D)"
        '
        '選択中のリストを削除するDToolStripMenuItem
        '
        Me.選択中のリストを削除するDToolStripMenuItem.Image = My.Resources.Resources.trash_r
        Me.選択中のリストを削除するDToolStripMenuItem.Name = "選択中のリストを削除するDToolStripMenuItem"
        Me.選択中のリストを削除するDToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.選択中のリストを削除するDToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.選択中のリストを削除するDToolStripMenuItem.Text = "選択中のリストを削除する(&D)"
        '
        'チェックされたリストを削除するToolStripMenuItem
        '
        Me.チェックされたリストを削除するToolStripMenuItem.Image = My.Resources.Resources.bin
        Me.チェックされたリストを削除するToolStripMenuItem.Name = "チェックされたリストを削除するToolStripMenuItem"
        Me.チェックされたリストを削除するToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.チェックされたリストを削除するToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.チェックされたリストを削除するToolStripMenuItem.Text = "チェックされたリストを削除する(&K)"
        '
        '全てのリストを削除するAToolStripMenuItem1
        '
        Me.全てのリストを削除するAToolStripMenuItem1.Image = My.Resources.Resources.trash_full
        Me.全てのリストを削除するAToolStripMenuItem1.Name = "全てのリストを削除するAToolStripMenuItem1"
        Me.全てのリストを削除するAToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.全てのリストを削除するAToolStripMenuItem1.Size = New System.Drawing.Size(258, 22)
        Me.全てのリストを削除するAToolStripMenuItem1.Text = "全てのリストを削除する(&A)"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(238, 6)
        '
        'リストデータの保存PToolStripMenuItem1
        '
        Me.リストデータの保存PToolStripMenuItem1.Image = My.Resources.Resources.save_w
        Me.リストデータの保存PToolStripMenuItem1.Name = "リストデータの保存PToolStripMenuItem1"
        Me.リストデータの保存PToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.リストデータの保存PToolStripMenuItem1.Text = "リストデータの保存(&P)"
        '
        'サムネイル画像一覧TToolStripMenuItem
        '
        Me.サムネイル画像一覧TToolStripMenuItem.Image = My.Resources.Resources.img_b
        Me.サムネイル画像一覧TToolStripMenuItem.Name = "サムネイル画像一覧TToolStripMenuItem"
        Me.サムネイル画像一覧TToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.サムネイル画像一覧TToolStripMenuItem.Text = "サムネイル画像一覧(&T)"
        '
        'TabMenu
        '
        Me.TabMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.タブを閉じるToolStripMenuItem, Me.アクティブなタブ以外を閉じるAToolStripMenuItem, Me.ToolStripMenuItem21, Me.右のタブへRToolStripMenuItem, Me.左のタブへLToolStripMenuItem, Me.ToolStripMenuItem26, Me.新しいタブToolStripMenuItem})
        Me.TabMenu.Name = "TabMenu"
        Me.TabMenu.Size = New System.Drawing.Size(288, 126)
        '
        'タブを閉じるToolStripMenuItem
        '
        Me.タブを閉じるToolStripMenuItem.Image = My.Resources.Resources.tab_del_b
        Me.タブを閉じるToolStripMenuItem.Name = "タブを閉じるToolStripMenuItem"
        Me.タブを閉じるToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.タブを閉じるToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.タブを閉じるToolStripMenuItem.Text = "閉じる(&C)"
        Me.タブを閉じるToolStripMenuItem.ToolTipText = "現在のタブを閉じます"
        '
        'アクティブなタブ以外を閉じるAToolStripMenuItem
        '
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem.Image = My.Resources.Resources.tab_many_del_b
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem.Name = "アクティブなタブ以外を閉じるAToolStripMenuItem"
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem.Text = "アクティブなタブ以外を閉じる(&A)"
        Me.アクティブなタブ以外を閉じるAToolStripMenuItem.ToolTipText = "現在のタブ以外を全て閉じます"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(284, 6)
        '
        '右のタブへRToolStripMenuItem
        '
        Me.右のタブへRToolStripMenuItem.Image = My.Resources.Resources.book_next
        Me.右のタブへRToolStripMenuItem.Name = "右のタブへRToolStripMenuItem"
        Me.右のタブへRToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.右のタブへRToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.右のタブへRToolStripMenuItem.Text = "右のタブへ(&R)"
        Me.右のタブへRToolStripMenuItem.ToolTipText = "右のタブへ移動します"
        '
        '左のタブへLToolStripMenuItem
        '
        Me.左のタブへLToolStripMenuItem.Image = My.Resources.Resources.book_previous
        Me.左のタブへLToolStripMenuItem.Name = "左のタブへLToolStripMenuItem"
        Me.左のタブへLToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.左のタブへLToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.左のタブへLToolStripMenuItem.Text = "左のタブへ(&L)"
        Me.左のタブへLToolStripMenuItem.ToolTipText = "左のタブへ移動します"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(284, 6)
        '
        '新しいタブToolStripMenuItem
        '
        Me.新しいタブToolStripMenuItem.Image = My.Resources.Resources.tab_many_new_b
        Me.新しいタブToolStripMenuItem.Name = "新しいタブToolStripMenuItem"
        Me.新しいタブToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.新しいタブToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.新しいタブToolStripMenuItem.Text = "新しいタブ(&B)"
        Me.新しいタブToolStripMenuItem.ToolTipText = "新しいタブを追加します"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "神の手 Auction for Yahoo!"
        Me.NotifyIcon1.Visible = True
        '
        'TaskBarMenu
        '
        Me.TaskBarMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くOToolStripMenuItem, Me.Windowを最大化するToolStripMenuItem, Me.Windowを最小化するWToolStripMenuItem, Me.ToolStripMenuItem22, Me.終了XToolStripMenuItem1})
        Me.TaskBarMenu.Name = "TaskBarMenu"
        Me.TaskBarMenu.Size = New System.Drawing.Size(259, 98)
        '
        '開くOToolStripMenuItem
        '
        Me.開くOToolStripMenuItem.Image = My.Resources.Resources.win_new_b
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.開くOToolStripMenuItem.Text = "開く(&O)"
        '
        'Windowを最大化するToolStripMenuItem
        '
        Me.Windowを最大化するToolStripMenuItem.Image = My.Resources.Resources.win_resize_max
        Me.Windowを最大化するToolStripMenuItem.Name = "Windowを最大化するToolStripMenuItem"
        Me.Windowを最大化するToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.Windowを最大化するToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.Windowを最大化するToolStripMenuItem.Text = "Windowを最大化する(&I)"
        '
        'Windowを最小化するWToolStripMenuItem
        '
        Me.Windowを最小化するWToolStripMenuItem.Image = My.Resources.Resources.win_resize_min
        Me.Windowを最小化するWToolStripMenuItem.Name = "Windowを最小化するWToolStripMenuItem"
        Me.Windowを最小化するWToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.Windowを最小化するWToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.Windowを最小化するWToolStripMenuItem.Text = "Windowを最小化する(&W)"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(255, 6)
        '
        '終了XToolStripMenuItem1
        '
        Me.終了XToolStripMenuItem1.Image = My.Resources.Resources._16_em_cross
        Me.終了XToolStripMenuItem1.Name = "終了XToolStripMenuItem1"
        Me.終了XToolStripMenuItem1.Size = New System.Drawing.Size(258, 22)
        Me.終了XToolStripMenuItem1.Text = "神の手 Aunction for Yahoo!の終了(&X)"
        Me.終了XToolStripMenuItem1.ToolTipText = "【神の手 Auction】を終了します"
        '
        'SaveFileDialog1
        '
        '
        'BookMenu1
        '
        Me.BookMenu1.ImageStream = CType(resources.GetObject("BookMenu1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu1.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu1.Images.SetKeyName(0, "book.png")
        Me.BookMenu1.Images.SetKeyName(1, "book_open.png")
        Me.BookMenu1.Images.SetKeyName(2, "book_addresses.png")
        Me.BookMenu1.Images.SetKeyName(3, "book_delete.png")
        '
        'BookMenu2
        '
        Me.BookMenu2.ImageStream = CType(resources.GetObject("BookMenu2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu2.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu2.Images.SetKeyName(0, "i_book_22e.gif")
        Me.BookMenu2.Images.SetKeyName(1, "i_book_1e.gif")
        Me.BookMenu2.Images.SetKeyName(2, "i_book_22f.gif")
        Me.BookMenu2.Images.SetKeyName(3, "i_book_1f.gif")
        '
        'BookMenu3
        '
        Me.BookMenu3.ImageStream = CType(resources.GetObject("BookMenu3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu3.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu3.Images.SetKeyName(0, "fol_close2.png")
        Me.BookMenu3.Images.SetKeyName(1, "fol_open.png")
        Me.BookMenu3.Images.SetKeyName(2, "fol_close.png")
        Me.BookMenu3.Images.SetKeyName(3, "fol_open2.png")
        '
        'BookMenu4
        '
        Me.BookMenu4.ImageStream = CType(resources.GetObject("BookMenu4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu4.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu4.Images.SetKeyName(0, "door.png")
        Me.BookMenu4.Images.SetKeyName(1, "door_open.png")
        Me.BookMenu4.Images.SetKeyName(2, "door_in.png")
        Me.BookMenu4.Images.SetKeyName(3, "door_open.png")
        '
        'BookMenu5
        '
        Me.BookMenu5.ImageStream = CType(resources.GetObject("BookMenu5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu5.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu5.Images.SetKeyName(0, "bug.png")
        Me.BookMenu5.Images.SetKeyName(1, "bug_link.png")
        Me.BookMenu5.Images.SetKeyName(2, "bug_add.png")
        Me.BookMenu5.Images.SetKeyName(3, "bug_delete.png")
        '
        'BookMenu6
        '
        Me.BookMenu6.ImageStream = CType(resources.GetObject("BookMenu6.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu6.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu6.Images.SetKeyName(0, "emoticon_smile.png")
        Me.BookMenu6.Images.SetKeyName(1, "emoticon_grin.png")
        Me.BookMenu6.Images.SetKeyName(2, "emoticon_surprised.png")
        Me.BookMenu6.Images.SetKeyName(3, "emoticon_tongue.png")
        '
        'BookMenu7
        '
        Me.BookMenu7.ImageStream = CType(resources.GetObject("BookMenu7.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu7.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu7.Images.SetKeyName(0, "world.png")
        Me.BookMenu7.Images.SetKeyName(1, "world_add.png")
        Me.BookMenu7.Images.SetKeyName(2, "world_go.png")
        Me.BookMenu7.Images.SetKeyName(3, "world_delete.png")
        '
        'BookMenu8
        '
        Me.BookMenu8.ImageStream = CType(resources.GetObject("BookMenu8.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu8.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu8.Images.SetKeyName(0, "feed.png")
        Me.BookMenu8.Images.SetKeyName(1, "feed_add.png")
        Me.BookMenu8.Images.SetKeyName(2, "feed_go.png")
        Me.BookMenu8.Images.SetKeyName(3, "feed_delete.png")
        '
        'BookMenu9
        '
        Me.BookMenu9.ImageStream = CType(resources.GetObject("BookMenu9.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu9.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu9.Images.SetKeyName(0, "layout.png")
        Me.BookMenu9.Images.SetKeyName(1, "layout_add.png")
        Me.BookMenu9.Images.SetKeyName(2, "layout_content.png")
        Me.BookMenu9.Images.SetKeyName(3, "layout_delete.png")
        '
        'BookMenu10
        '
        Me.BookMenu10.ImageStream = CType(resources.GetObject("BookMenu10.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu10.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu10.Images.SetKeyName(0, "cart_shop.png")
        Me.BookMenu10.Images.SetKeyName(1, "cart_add.png")
        Me.BookMenu10.Images.SetKeyName(2, "cart_put.png")
        Me.BookMenu10.Images.SetKeyName(3, "cart_delete.png")
        '
        'BookMenu11
        '
        Me.BookMenu11.ImageStream = CType(resources.GetObject("BookMenu11.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu11.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu11.Images.SetKeyName(0, "lightbulb.png")
        Me.BookMenu11.Images.SetKeyName(1, "lightbulb_add.png")
        Me.BookMenu11.Images.SetKeyName(2, "lightbulb_off.png")
        Me.BookMenu11.Images.SetKeyName(3, "lightbulb_delete.png")
        '
        'BookMenu12
        '
        Me.BookMenu12.ImageStream = CType(resources.GetObject("BookMenu12.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu12.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu12.Images.SetKeyName(0, "t_folder1.ico")
        Me.BookMenu12.Images.SetKeyName(1, "t_folder2.ico")
        Me.BookMenu12.Images.SetKeyName(2, "t_folder_black.ico")
        Me.BookMenu12.Images.SetKeyName(3, "t_web2.ico")
        '
        'AuctionPic
        '
        Me.AuctionPic.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.AuctionPic.ImageSize = New System.Drawing.Size(16, 16)
        Me.AuctionPic.TransparentColor = System.Drawing.Color.Transparent
        '
        'BookMenu13
        '
        Me.BookMenu13.ImageStream = CType(resources.GetObject("BookMenu13.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BookMenu13.TransparentColor = System.Drawing.Color.Transparent
        Me.BookMenu13.Images.SetKeyName(0, "Globe 2.ico")
        Me.BookMenu13.Images.SetKeyName(1, "Globe 3.ico")
        Me.BookMenu13.Images.SetKeyName(2, "Globe 1.ico")
        Me.BookMenu13.Images.SetKeyName(3, "Globe 4.ico")
        '
        'GodHand_A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 677)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "GodHand_A"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "神の手 Auction for Yahoo! Ver.3.0.28  Professional Edition"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Jikkou.ResumeLayout(False)
        Me.ListMenu.ResumeLayout(False)
        Me.TabMenu.ResumeLayout(False)
        Me.TaskBarMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
