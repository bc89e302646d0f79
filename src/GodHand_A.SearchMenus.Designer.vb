Partial Class GodHand_A
    Inherits System.Windows.Forms.Form

    Friend WithEvents 開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダそのToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookMenu12 As System.Windows.Forms.ImageList
    Friend WithEvents AuctionPic As System.Windows.Forms.ImageList
    Friend WithEvents 地球ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookMenu13 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 検索結果取得モードMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Yahooオークション標準HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 残り時間が短い順BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 残り時間が長い順CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 現在価格が安い順DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 現在価格が高い順EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入札件数が少ない順FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入札件数が多い順GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 検索の順序を指定JToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Yahooオークション標準AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 残り時間が短い順BToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 残り時間が長い順CToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 現在価格が安い順DToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 現在価格が高い順EToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入札件数が少ない順FToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入札件数が多い順GToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右のタブへRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左のタブへLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 製品版の購入BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 検索モードを指定MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 標準検索HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 簡易検索KToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 検索モードを指定MToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 標準モードで検索HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 簡易モードで検索KToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents サムネイル画像一覧TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 画像一覧TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 神速モードで検索神速GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 神速モードで検索神速GToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
End Class
