Public Class GodHand_K3

    Private Sorter As New GodHand_A.ListViewItemComparer

    Private Sub GodHand_K3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Fn As Integer
        Dim strLine As String
        Dim strItem() As String

        ' The caller never resets these, so closing without a choice must leave them empty.
        GlobalRirekiMode = ""
        GlobalRirekiURL = ""
        GlobalRirekiPath = ""
        GlobalRirekiName = ""
        GlobalRirekiJyouken = ""

        ' One search a line, oldest first: date%$|path without the root%$|keyword or none%$|URL.
        Fn = FreeFile()
        FileOpen(Fn, GodHand_A.GetAppPath() & "\system\SerchLog.dat", OpenMode.Input)
        While Not EOF(Fn)
            strLine = LineInput(Fn)
            strItem = Split(strLine, "%$|")
            If UBound(strItem) >= 3 Then
                ' Inserting at the top lists the newest search first.
                With ListView1.Items.Insert(0, strItem(0))
                    .SubItems.Add(strItem(1))
                    .SubItems.Add(IIf(strItem(2) = "none", "", strItem(2)))
                    .Tag = strItem(3)
                End With
            End If
        End While
        FileClose(Fn)

        If ListView1.Items.Count > 0 Then
            ListView1.Items(0).Selected = True
        End If
    End Sub

    '選択中の履歴を渡す
    Private Sub SetRireki(ByVal Mode As String)
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        With ListView1.SelectedItems(0)
            GlobalRirekiMode = Mode
            GlobalRirekiURL = .Tag
            ' The log drops the root segment, so the tree's root text goes back in front.
            GlobalRirekiPath = GodHand_A.TreeView1.Nodes(0).Text & "\" & .SubItems(1).Text
            GlobalRirekiName = Mid(GlobalRirekiPath, InStrRev(GlobalRirekiPath, "\") + 1)
            GlobalRirekiJyouken = .SubItems(2).Text
        End With
    End Sub

    'この条件で検索
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SetRireki("0")
    End Sub

    '条件を変更して検索
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SetRireki("1")
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Button1.PerformClick()
    End Sub

    '検索履歴画面のソート機能
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        If DateSorting <> "1" Then Exit Sub
        ' A second click on the same column reverses the order.
        Sorter.Column = e.Column
        ListView1.ListViewItemSorter = Sorter
        ListView1.Sort()
    End Sub

End Class
