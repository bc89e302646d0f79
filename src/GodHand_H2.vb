''' <summary>
''' Lists every shortcut key of the main window's menus as reference rows in ListView1, filled once
''' in the constructor through AddKey. Each row shows the key text and its feature, and its Tag
''' holds the Keys value. Button1 only closes the window.
''' </summary>
Public Class GodHand_H2

    ''' <summary>
    ''' メイン画面のメニューに付いているショートカットキー (GodHand_A.designer.vb の ShortcutKeys) と、
    ''' その機能。各行の Tag はそのキーの Keys 値。
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        'ファイルメニュー
        AddKey(Keys.Control Or Keys.B, "Ctrl+B", "Windowを最大化する")
        AddKey(Keys.Control Or Keys.W, "Ctrl+W", "Windowを最小化する")
        '編集メニュー・商品リストの右クリックメニュー
        AddKey(Keys.Control Or Keys.F9, "Ctrl+F9", "選択中の項目にチェックを入れる")
        AddKey(Keys.Control Or Keys.F11, "Ctrl+F11", "全ての項目にチェックを入れる")
        AddKey(Keys.Control Or Keys.F12, "Ctrl+F12", "全ての項目のチェックを解除する")
        AddKey(Keys.Delete, "Delete", "選択中のリストを削除する")
        AddKey(Keys.Control Or Keys.D, "Ctrl+D", "チェックされたリストを削除する")
        AddKey(Keys.Shift Or Keys.Delete, "Shift+Delete", "全てのリストを削除する")
        '実行メニュー
        AddKey(Keys.F5, "F5", "カテゴリ内の全商品を取得")
        AddKey(Keys.F6, "F6", "条件を指定して検索")
        AddKey(Keys.F9, "F9", "過去の検索履歴から検索")
        'ツールメニュー
        AddKey(Keys.Control Or Keys.Shift Or Keys.S, "Ctrl+Shift+S", "システム設定")
        'タブの右クリックメニュー
        AddKey(Keys.Control Or Keys.W, "Ctrl+W", "タブを閉じる (タブメニュー)")
        ' Ctrl+W is also listed for the file menu above, so two rows carry the same Tag value.
        AddKey(Keys.Control Or Keys.Shift Or Keys.W, "Ctrl+Shift+W", "アクティブなタブ以外を閉じる")
        AddKey(Keys.Alt Or Keys.R, "Alt+R", "右のタブへ")
        AddKey(Keys.Alt Or Keys.L, "Alt+L", "左のタブへ")
        AddKey(Keys.Control Or Keys.N, "Ctrl+N", "新しいタブ")
        'タスクバーメニュー
        AddKey(Keys.Control Or Keys.O, "Ctrl+O", "Windowを元のサイズで開く (タスクバーメニュー)")

    End Sub

    Private Sub AddKey(ByVal key As Keys, ByVal keyText As String, ByVal feature As String)
        ' The key text fills the first column and the feature the second.
        Dim item As New ListViewItem(New String() {keyText, feature})
        ' Rows can be matched by their Keys value without parsing the key text.
        item.Tag = key
        ListView1.Items.Add(item)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close() '【ショートカットレファレンス】をクローズ
    End Sub

End Class
