Partial Class GodHand_A
    Inherits System.Windows.Forms.Form

    Friend WithEvents チェックした項目をブラウザで開くFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetExplorerで開くEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents チェックCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中の項目にチェックを入れるCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全ての項目にチェックを入れるAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全ての項目のチェックを解除するDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中のリストを削除するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全てのリストを削除するAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents チェックされたリストを削除するKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リストデータの保存PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YahooオークションToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マイオークションMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入札中IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 出品中PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ウォッチリストWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 落札分BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 出品終了分EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ログイン設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 実行BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カテゴリ内の全商品を取得ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 条件を指定して検索KToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 過去の検索履歴から検索RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カテゴリを開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カテゴリを閉じるCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ブラウザBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 戻るRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 進むFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中止CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更新PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 検索サイトKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホームHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 移動ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 履歴の削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents オプションOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents システム設定OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
