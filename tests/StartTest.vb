' The main window, started as the program starts it, shows the site's categories.
Public Class StartTest
    <Fact>
    Public Sub MainWindowShowsTheSiteCategories()
        Dim main As GodHand_A = MainWindow.Open()
        Dim tops As List(Of String) = Ui.Get(Function()
                                                  Dim l As New List(Of String)
                                                  ' The children of the first root node are the top
                                                  ' categories, read in the order the tree holds them.
                                                  For Each n As TreeNode In main.TreeView1.Nodes(0).Nodes
                                                      l.Add(n.Text)
                                                  Next
                                                  Return l
                                              End Function)
        ' Comparing the whole sequence checks order and count too, so an extra or moved category
        ' fails.
        Assert.Equal({"コンピュータ", "音楽", "本"}, tops)
    End Sub
End Class
